<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddressBookMDI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddressBookMDI))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSSLblTD = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSSLblCD = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Timer1 = New System.Timers.Timer
        Me.AddressBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewPersonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMISendSMS = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonationReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupWiseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AmountWiseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DistrictWiseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMStateWiseReport = New System.Windows.Forms.ToolStripMenuItem
        Me.HeadWiseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMHWR = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMNamewiseReport = New System.Windows.Forms.ToolStripMenuItem
        Me.MasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonationHeadMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonationTypeMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompanyNameMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonateToMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NameTitleMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NOKMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProfessionMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QualificationMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonationRemarkMasfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMReceiptNoPrefix = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMOperatorMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMSoftwareAccount = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TSMTools = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMSMSServiceSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIProxySetting = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMAccount = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMLogin = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMLogOut = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMChangePassword = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMConnection = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMBackEndSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMDataBaseBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMDataBaseSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.TSNewDonation = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSSMSSending = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSDataBaseSetting = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBackup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSSMSServiceSetting = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TSProxyServiceSetting = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TSLogin = New System.Windows.Forms.ToolStripButton
        Me.TSExit = New System.Windows.Forms.ToolStripButton
        Me.TSLogout = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1.SuspendLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel7, Me.TSSLblTD, Me.ToolStripStatusLabel8, Me.TSSLblCD, Me.ToolStripStatusLabel6})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 484)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(852, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel1.Text = "User:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(124, 17)
        Me.ToolStripStatusLabel2.Text = "                                       "
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel4.Text = "   Date :"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(126, 17)
        Me.ToolStripStatusLabel5.Text = "ToolStripStatusLabel5"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel7.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(104, 17)
        Me.ToolStripStatusLabel7.Text = "   Today Donation:"
        '
        'TSSLblTD
        '
        Me.TSSLblTD.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSSLblTD.ForeColor = System.Drawing.Color.Red
        Me.TSSLblTD.Name = "TSSLblTD"
        Me.TSSLblTD.Size = New System.Drawing.Size(14, 17)
        Me.TSSLblTD.Tag = ""
        Me.TSSLblTD.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel8.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(113, 17)
        Me.ToolStripStatusLabel8.Text = "   Current Donation:"
        '
        'TSSLblCD
        '
        Me.TSSLblCD.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSSLblCD.ForeColor = System.Drawing.Color.Red
        Me.TSSLblCD.Name = "TSSLblCD"
        Me.TSSLblCD.Size = New System.Drawing.Size(14, 17)
        Me.TSSLblCD.Text = "0"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(221, 15)
        Me.ToolStripStatusLabel6.Spring = True
        Me.ToolStripStatusLabel6.Text = "Developed by: IT Dept, EVTELIO Samplepur"
        Me.ToolStripStatusLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.SynchronizingObject = Me
        '
        'AddressBookToolStripMenuItem
        '
        Me.AddressBookToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddressBookToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewPersonToolStripMenuItem, Me.DonationToolStripMenuItem, Me.TSMISendSMS})
        Me.AddressBookToolStripMenuItem.Name = "AddressBookToolStripMenuItem"
        Me.AddressBookToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AddressBookToolStripMenuItem.Size = New System.Drawing.Size(114, 23)
        Me.AddressBookToolStripMenuItem.Text = "&Address Book"
        '
        'AddNewPersonToolStripMenuItem
        '
        Me.AddNewPersonToolStripMenuItem.BackgroundImage = My.Resources.Resources.MenuTop
        Me.AddNewPersonToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddNewPersonToolStripMenuItem.Enabled = False
        Me.AddNewPersonToolStripMenuItem.Name = "AddNewPersonToolStripMenuItem"
        Me.AddNewPersonToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.AddNewPersonToolStripMenuItem.Text = "Add New Donator"
        '
        'DonationToolStripMenuItem
        '
        Me.DonationToolStripMenuItem.BackgroundImage = My.Resources.Resources.MenuTop
        Me.DonationToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DonationToolStripMenuItem.Enabled = False
        Me.DonationToolStripMenuItem.Name = "DonationToolStripMenuItem"
        Me.DonationToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.DonationToolStripMenuItem.Text = "Donation"
        '
        'TSMISendSMS
        '
        Me.TSMISendSMS.BackgroundImage = My.Resources.Resources.MenuTop
        Me.TSMISendSMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMISendSMS.Enabled = False
        Me.TSMISendSMS.Image = My.Resources.Resources.SmsService
        Me.TSMISendSMS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TSMISendSMS.Name = "TSMISendSMS"
        Me.TSMISendSMS.Size = New System.Drawing.Size(202, 24)
        Me.TSMISendSMS.Text = "Send SMS"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DonationReportToolStripMenuItem, Me.GroupWiseReportToolStripMenuItem, Me.AmountWiseReportToolStripMenuItem, Me.DistrictWiseReportToolStripMenuItem, Me.TSMStateWiseReport, Me.HeadWiseReportToolStripMenuItem, Me.TSMHWR, Me.TSMNamewiseReport})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(74, 23)
        Me.ReportsToolStripMenuItem.Text = "&Reports"
        '
        'DonationReportToolStripMenuItem
        '
        Me.DonationReportToolStripMenuItem.BackgroundImage = My.Resources.Resources.MenuTop
        Me.DonationReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DonationReportToolStripMenuItem.Name = "DonationReportToolStripMenuItem"
        Me.DonationReportToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.DonationReportToolStripMenuItem.Text = "Donation Report"
        '
        'GroupWiseReportToolStripMenuItem
        '
        Me.GroupWiseReportToolStripMenuItem.BackgroundImage = My.Resources.Resources.MenuTop
        Me.GroupWiseReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupWiseReportToolStripMenuItem.Name = "GroupWiseReportToolStripMenuItem"
        Me.GroupWiseReportToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.GroupWiseReportToolStripMenuItem.Text = "GroupWise Report"
        '
        'AmountWiseReportToolStripMenuItem
        '
        Me.AmountWiseReportToolStripMenuItem.BackgroundImage = My.Resources.Resources.MenuTop
        Me.AmountWiseReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AmountWiseReportToolStripMenuItem.Name = "AmountWiseReportToolStripMenuItem"
        Me.AmountWiseReportToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.AmountWiseReportToolStripMenuItem.Text = "Amount Wise Report"
        '
        'DistrictWiseReportToolStripMenuItem
        '
        Me.DistrictWiseReportToolStripMenuItem.BackgroundImage = My.Resources.Resources.MenuTop
        Me.DistrictWiseReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DistrictWiseReportToolStripMenuItem.Name = "DistrictWiseReportToolStripMenuItem"
        Me.DistrictWiseReportToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.DistrictWiseReportToolStripMenuItem.Text = "District Wise Report"
        '
        'TSMStateWiseReport
        '
        Me.TSMStateWiseReport.BackgroundImage = My.Resources.Resources.MenuTop
        Me.TSMStateWiseReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMStateWiseReport.Name = "TSMStateWiseReport"
        Me.TSMStateWiseReport.Size = New System.Drawing.Size(249, 24)
        Me.TSMStateWiseReport.Text = "State wise Report"
        '
        'HeadWiseReportToolStripMenuItem
        '
        Me.HeadWiseReportToolStripMenuItem.BackgroundImage = My.Resources.Resources.MenuTop
        Me.HeadWiseReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeadWiseReportToolStripMenuItem.Name = "HeadWiseReportToolStripMenuItem"
        Me.HeadWiseReportToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.HeadWiseReportToolStripMenuItem.Text = "Head Wise Report"
        '
        'TSMHWR
        '
        Me.TSMHWR.BackgroundImage = My.Resources.Resources.MenuTop
        Me.TSMHWR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMHWR.Name = "TSMHWR"
        Me.TSMHWR.Size = New System.Drawing.Size(249, 24)
        Me.TSMHWR.Text = "Head Wise Report(Short)"
        '
        'TSMNamewiseReport
        '
        Me.TSMNamewiseReport.BackgroundImage = My.Resources.Resources.MenuTop
        Me.TSMNamewiseReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMNamewiseReport.Name = "TSMNamewiseReport"
        Me.TSMNamewiseReport.Size = New System.Drawing.Size(249, 24)
        Me.TSMNamewiseReport.Text = "Namewise Donation"
        '
        'MasterToolStripMenuItem
        '
        Me.MasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MasterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DonationHeadMasterToolStripMenuItem, Me.DonationTypeMasterToolStripMenuItem, Me.CompanyNameMasterToolStripMenuItem, Me.DonateToMasterToolStripMenuItem, Me.NameTitleMasterToolStripMenuItem, Me.NOKMasterToolStripMenuItem, Me.ProfessionMasterToolStripMenuItem, Me.QualificationMasterToolStripMenuItem, Me.DonationRemarkMasfToolStripMenuItem, Me.TSMReceiptNoPrefix, Me.OtherMasterToolStripMenuItem, Me.TSMOperatorMaster})
        Me.MasterToolStripMenuItem.Enabled = False
        Me.MasterToolStripMenuItem.Name = "MasterToolStripMenuItem"
        Me.MasterToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MasterToolStripMenuItem.Size = New System.Drawing.Size(69, 23)
        Me.MasterToolStripMenuItem.Text = "&Master"
        '
        'DonationHeadMasterToolStripMenuItem
        '
        Me.DonationHeadMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("DonationHeadMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.DonationHeadMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DonationHeadMasterToolStripMenuItem.Name = "DonationHeadMasterToolStripMenuItem"
        Me.DonationHeadMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.DonationHeadMasterToolStripMenuItem.Text = "Donation Head Master"
        '
        'DonationTypeMasterToolStripMenuItem
        '
        Me.DonationTypeMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("DonationTypeMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.DonationTypeMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DonationTypeMasterToolStripMenuItem.Name = "DonationTypeMasterToolStripMenuItem"
        Me.DonationTypeMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.DonationTypeMasterToolStripMenuItem.Text = "Donation Type Master"
        '
        'CompanyNameMasterToolStripMenuItem
        '
        Me.CompanyNameMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("CompanyNameMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.CompanyNameMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CompanyNameMasterToolStripMenuItem.Name = "CompanyNameMasterToolStripMenuItem"
        Me.CompanyNameMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.CompanyNameMasterToolStripMenuItem.Text = "Company Name Master"
        '
        'DonateToMasterToolStripMenuItem
        '
        Me.DonateToMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("DonateToMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.DonateToMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DonateToMasterToolStripMenuItem.Name = "DonateToMasterToolStripMenuItem"
        Me.DonateToMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.DonateToMasterToolStripMenuItem.Text = "Donate To Master"
        '
        'NameTitleMasterToolStripMenuItem
        '
        Me.NameTitleMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("NameTitleMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.NameTitleMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NameTitleMasterToolStripMenuItem.Name = "NameTitleMasterToolStripMenuItem"
        Me.NameTitleMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.NameTitleMasterToolStripMenuItem.Text = "Name Title Master"
        '
        'NOKMasterToolStripMenuItem
        '
        Me.NOKMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("NOKMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.NOKMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NOKMasterToolStripMenuItem.Name = "NOKMasterToolStripMenuItem"
        Me.NOKMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.NOKMasterToolStripMenuItem.Text = "NOK Master"
        '
        'ProfessionMasterToolStripMenuItem
        '
        Me.ProfessionMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ProfessionMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ProfessionMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ProfessionMasterToolStripMenuItem.Name = "ProfessionMasterToolStripMenuItem"
        Me.ProfessionMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.ProfessionMasterToolStripMenuItem.Text = "Profession Master"
        '
        'QualificationMasterToolStripMenuItem
        '
        Me.QualificationMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("QualificationMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.QualificationMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.QualificationMasterToolStripMenuItem.Name = "QualificationMasterToolStripMenuItem"
        Me.QualificationMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.QualificationMasterToolStripMenuItem.Text = "Qualification Master"
        '
        'DonationRemarkMasfToolStripMenuItem
        '
        Me.DonationRemarkMasfToolStripMenuItem.BackgroundImage = CType(resources.GetObject("DonationRemarkMasfToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.DonationRemarkMasfToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DonationRemarkMasfToolStripMenuItem.Name = "DonationRemarkMasfToolStripMenuItem"
        Me.DonationRemarkMasfToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.DonationRemarkMasfToolStripMenuItem.Text = "Donation Remark Master"
        '
        'TSMReceiptNoPrefix
        '
        Me.TSMReceiptNoPrefix.BackgroundImage = CType(resources.GetObject("TSMReceiptNoPrefix.BackgroundImage"), System.Drawing.Image)
        Me.TSMReceiptNoPrefix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMReceiptNoPrefix.Name = "TSMReceiptNoPrefix"
        Me.TSMReceiptNoPrefix.Size = New System.Drawing.Size(249, 24)
        Me.TSMReceiptNoPrefix.Text = "ReceiptNo Prefix Master"
        '
        'OtherMasterToolStripMenuItem
        '
        Me.OtherMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("OtherMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.OtherMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OtherMasterToolStripMenuItem.Name = "OtherMasterToolStripMenuItem"
        Me.OtherMasterToolStripMenuItem.Size = New System.Drawing.Size(249, 24)
        Me.OtherMasterToolStripMenuItem.Text = "Master Forms ..."
        '
        'TSMOperatorMaster
        '
        Me.TSMOperatorMaster.BackgroundImage = CType(resources.GetObject("TSMOperatorMaster.BackgroundImage"), System.Drawing.Image)
        Me.TSMOperatorMaster.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMOperatorMaster.Name = "TSMOperatorMaster"
        Me.TSMOperatorMaster.Size = New System.Drawing.Size(249, 24)
        Me.TSMOperatorMaster.Text = "Operator Master"
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem1, Me.TSMSoftwareAccount})
        Me.UtilityToolStripMenuItem.Enabled = False
        Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
        Me.UtilityToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(62, 23)
        Me.UtilityToolStripMenuItem.Text = "&Utility"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem3.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(244, 24)
        Me.ToolStripMenuItem3.Text = "Modify"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem4.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(244, 24)
        Me.ToolStripMenuItem4.Text = "Cancel"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(244, 24)
        Me.ToolStripMenuItem1.Text = "View"
        '
        'TSMSoftwareAccount
        '
        Me.TSMSoftwareAccount.BackgroundImage = CType(resources.GetObject("TSMSoftwareAccount.BackgroundImage"), System.Drawing.Image)
        Me.TSMSoftwareAccount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMSoftwareAccount.Name = "TSMSoftwareAccount"
        Me.TSMSoftwareAccount.Size = New System.Drawing.Size(244, 24)
        Me.TSMSoftwareAccount.Text = "Default Software Setting"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(46, 23)
        Me.QuitToolStripMenuItem.Text = "&Exit"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.MenuTop
        Me.MenuStrip1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddressBookToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.MasterToolStripMenuItem, Me.UtilityToolStripMenuItem, Me.TSMTools, Me.TSMAccount, Me.TSMConnection, Me.TSMBackEndSetting, Me.QuitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(852, 27)
        Me.MenuStrip1.TabIndex = 1
        '
        'TSMTools
        '
        Me.TSMTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMSMSServiceSetting, Me.TSMIProxySetting})
        Me.TSMTools.Enabled = False
        Me.TSMTools.Name = "TSMTools"
        Me.TSMTools.Size = New System.Drawing.Size(56, 23)
        Me.TSMTools.Text = "&Tools"
        '
        'TSMSMSServiceSetting
        '
        Me.TSMSMSServiceSetting.BackgroundImage = My.Resources.Resources.MenuTop
        Me.TSMSMSServiceSetting.Name = "TSMSMSServiceSetting"
        Me.TSMSMSServiceSetting.Size = New System.Drawing.Size(216, 24)
        Me.TSMSMSServiceSetting.Text = "SMS Service Setting"
        '
        'TSMIProxySetting
        '
        Me.TSMIProxySetting.BackgroundImage = My.Resources.Resources.MenuTop
        Me.TSMIProxySetting.Name = "TSMIProxySetting"
        Me.TSMIProxySetting.Size = New System.Drawing.Size(216, 24)
        Me.TSMIProxySetting.Text = "Proxy Server Setting"
        '
        'TSMAccount
        '
        Me.TSMAccount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMAccount.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMLogin, Me.TSMLogOut, Me.TSMChangePassword})
        Me.TSMAccount.Name = "TSMAccount"
        Me.TSMAccount.Size = New System.Drawing.Size(112, 23)
        Me.TSMAccount.Text = "User Accoun&t"
        '
        'TSMLogin
        '
        Me.TSMLogin.BackgroundImage = CType(resources.GetObject("TSMLogin.BackgroundImage"), System.Drawing.Image)
        Me.TSMLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMLogin.Image = My.Resources.Resources.Login
        Me.TSMLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TSMLogin.Name = "TSMLogin"
        Me.TSMLogin.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.TSMLogin.Size = New System.Drawing.Size(243, 24)
        Me.TSMLogin.Text = "Login"
        '
        'TSMLogOut
        '
        Me.TSMLogOut.BackgroundImage = CType(resources.GetObject("TSMLogOut.BackgroundImage"), System.Drawing.Image)
        Me.TSMLogOut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMLogOut.Enabled = False
        Me.TSMLogOut.Image = My.Resources.Resources.Logout
        Me.TSMLogOut.Name = "TSMLogOut"
        Me.TSMLogOut.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.TSMLogOut.Size = New System.Drawing.Size(243, 24)
        Me.TSMLogOut.Text = "Logout"
        '
        'TSMChangePassword
        '
        Me.TSMChangePassword.BackgroundImage = CType(resources.GetObject("TSMChangePassword.BackgroundImage"), System.Drawing.Image)
        Me.TSMChangePassword.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMChangePassword.Enabled = False
        Me.TSMChangePassword.Image = My.Resources.Resources.user_group
        Me.TSMChangePassword.Name = "TSMChangePassword"
        Me.TSMChangePassword.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.TSMChangePassword.Size = New System.Drawing.Size(243, 24)
        Me.TSMChangePassword.Text = "Change Password"
        '
        'TSMConnection
        '
        Me.TSMConnection.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMConnection.Name = "TSMConnection"
        Me.TSMConnection.Size = New System.Drawing.Size(98, 23)
        Me.TSMConnection.Text = "&Connection"
        Me.TSMConnection.ToolTipText = "Reconnection..."
        '
        'TSMBackEndSetting
        '
        Me.TSMBackEndSetting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMBackEndSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMDataBaseBackup, Me.TSMDataBaseSetting})
        Me.TSMBackEndSetting.Enabled = False
        Me.TSMBackEndSetting.Name = "TSMBackEndSetting"
        Me.TSMBackEndSetting.Size = New System.Drawing.Size(130, 23)
        Me.TSMBackEndSetting.Text = "&BackEnd Setting"
        '
        'TSMDataBaseBackup
        '
        Me.TSMDataBaseBackup.BackgroundImage = CType(resources.GetObject("TSMDataBaseBackup.BackgroundImage"), System.Drawing.Image)
        Me.TSMDataBaseBackup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMDataBaseBackup.Image = My.Resources.Resources.download_database
        Me.TSMDataBaseBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TSMDataBaseBackup.Name = "TSMDataBaseBackup"
        Me.TSMDataBaseBackup.Size = New System.Drawing.Size(207, 24)
        Me.TSMDataBaseBackup.Text = "DataBase Backup..."
        '
        'TSMDataBaseSetting
        '
        Me.TSMDataBaseSetting.BackgroundImage = CType(resources.GetObject("TSMDataBaseSetting.BackgroundImage"), System.Drawing.Image)
        Me.TSMDataBaseSetting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMDataBaseSetting.Name = "TSMDataBaseSetting"
        Me.TSMDataBaseSetting.Size = New System.Drawing.Size(207, 24)
        Me.TSMDataBaseSetting.Text = "DataBase Setting..."
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSNewDonation, Me.ToolStripSeparator3, Me.TSSMSSending, Me.ToolStripSeparator2, Me.TSDataBaseSetting, Me.ToolStripSeparator1, Me.TSBackup, Me.ToolStripSeparator5, Me.TSSMSServiceSetting, Me.ToolStripSeparator4, Me.TSProxyServiceSetting, Me.ToolStripSeparator6, Me.TSLogin, Me.TSExit, Me.TSLogout})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 27)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(852, 25)
        Me.ToolStrip.TabIndex = 12
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TSNewDonation
        '
        Me.TSNewDonation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSNewDonation.Enabled = False
        Me.TSNewDonation.Image = CType(resources.GetObject("TSNewDonation.Image"), System.Drawing.Image)
        Me.TSNewDonation.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSNewDonation.Name = "TSNewDonation"
        Me.TSNewDonation.Size = New System.Drawing.Size(23, 22)
        Me.TSNewDonation.ToolTipText = "New Donation"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TSSMSSending
        '
        Me.TSSMSSending.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSSMSSending.Enabled = False
        Me.TSSMSSending.Image = My.Resources.Resources.SmsService
        Me.TSSMSSending.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSSMSSending.Name = "TSSMSSending"
        Me.TSSMSSending.Size = New System.Drawing.Size(23, 22)
        Me.TSSMSSending.ToolTipText = "SMS Service"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TSDataBaseSetting
        '
        Me.TSDataBaseSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSDataBaseSetting.Enabled = False
        Me.TSDataBaseSetting.Image = CType(resources.GetObject("TSDataBaseSetting.Image"), System.Drawing.Image)
        Me.TSDataBaseSetting.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSDataBaseSetting.Name = "TSDataBaseSetting"
        Me.TSDataBaseSetting.Size = New System.Drawing.Size(23, 22)
        Me.TSDataBaseSetting.ToolTipText = "Data Base Setting"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TSBackup
        '
        Me.TSBackup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBackup.Enabled = False
        Me.TSBackup.Image = My.Resources.Resources.download_database
        Me.TSBackup.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSBackup.Name = "TSBackup"
        Me.TSBackup.Size = New System.Drawing.Size(23, 22)
        Me.TSBackup.ToolTipText = "Data Base Backup"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'TSSMSServiceSetting
        '
        Me.TSSMSServiceSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSSMSServiceSetting.Enabled = False
        Me.TSSMSServiceSetting.Image = My.Resources.Resources.Sms
        Me.TSSMSServiceSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSSMSServiceSetting.Name = "TSSMSServiceSetting"
        Me.TSSMSServiceSetting.Size = New System.Drawing.Size(23, 22)
        Me.TSSMSServiceSetting.ToolTipText = "SMS Service Setting"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'TSProxyServiceSetting
        '
        Me.TSProxyServiceSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSProxyServiceSetting.Enabled = False
        Me.TSProxyServiceSetting.Image = My.Resources.Resources.Setting
        Me.TSProxyServiceSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSProxyServiceSetting.Name = "TSProxyServiceSetting"
        Me.TSProxyServiceSetting.Size = New System.Drawing.Size(23, 22)
        Me.TSProxyServiceSetting.ToolTipText = "Proxy Server Setting"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'TSLogin
        '
        Me.TSLogin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSLogin.Image = My.Resources.Resources.Login
        Me.TSLogin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSLogin.Name = "TSLogin"
        Me.TSLogin.Size = New System.Drawing.Size(23, 22)
        Me.TSLogin.ToolTipText = "Login"
        '
        'TSExit
        '
        Me.TSExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSExit.Image = My.Resources.Resources.Close
        Me.TSExit.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSExit.Name = "TSExit"
        Me.TSExit.Size = New System.Drawing.Size(45, 22)
        Me.TSExit.Text = "Exit"
        Me.TSExit.ToolTipText = "Close Software"
        '
        'TSLogout
        '
        Me.TSLogout.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSLogout.Enabled = False
        Me.TSLogout.Image = My.Resources.Resources.Logout
        Me.TSLogout.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSLogout.Name = "TSLogout"
        Me.TSLogout.Size = New System.Drawing.Size(65, 22)
        Me.TSLogout.Text = "Logout"
        Me.TSLogout.ToolTipText = "Switch user"
        '
        'AddressBookMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.DMSGB
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(852, 506)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "AddressBookMDI"
        Me.Text = "ADDRESS BOOK & DONATION SYSTEM"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AddressBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewPersonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonationReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupWiseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonationHeadMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonationTypeMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyNameMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonateToMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NameTitleMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NOKMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessionMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QualificationMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonationRemarkMasfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSSLblTD As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AmountWiseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DistrictWiseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeadWiseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMNamewiseReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSSLblCD As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSMISendSMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMConnection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMReceiptNoPrefix As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMBackEndSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDataBaseBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDataBaseSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMStateWiseReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMHWR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMOperatorMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSoftwareAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TSNewDonation As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSSMSSending As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSDataBaseSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBackup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSLogin As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSMSServiceSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIProxySetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSSMSServiceSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSProxyServiceSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSLogout As System.Windows.Forms.ToolStripButton
End Class
