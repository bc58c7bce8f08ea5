<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpticalMDI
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpticalMDI))
        Me.Timer1 = New System.Timers.Timer()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OrderDeliveryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderBookingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeliveryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMGlassPrescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSPrinterSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockRecieveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DamageItemEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeedbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeedbaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMPrintSlip = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMCashReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDetailedDonationReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMRefundReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMOrderDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMItemwiseDispenseReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailedStockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeedbackReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpticalSellReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchNotRegisteredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReturnStockReportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDamageReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDispenseAnalysisReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMUndeliveredSpectacleDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMSpectacleDeliveryAnalysis = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMISalesManwiseReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIFitterReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMTimewiseOpticalBookingDeliveryReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrameMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FittedMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMISalesManMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShopMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatientTypeMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlassMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlassMasterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemarkMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuthorityMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AxisMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyTitleMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemTypeMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisionMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderCancelReasonMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMGLASSAMOUNTMASTER = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperatorMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefundOpticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateOpticalRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModuleAuthorityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpeningStockBalanceBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSDefatultSoftwareSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSUserAuthority = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSDataBaseBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSDBSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMAccountSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLogin = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLogout = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSMProcessing = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TSOrderBooking = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSDelivery = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSGlassPrescription = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSFeedback = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSOrderStatus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMenuAuthoritySetting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSDataBaseSetting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBackup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSLogin = New System.Windows.Forms.ToolStripButton()
        Me.TSExit = New System.Windows.Forms.ToolStripButton()
        Me.TSLogout = New System.Windows.Forms.ToolStripButton()
        Me.RefractionVsBookedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.SynchronizingObject = Me
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrderDeliveryToolStripMenuItem, Me.StockToolStripMenuItem, Me.FeedbackToolStripMenuItem, Me.TSMPrintSlip, Me.TSMReport, Me.TSMMaster, Me.ExitToolStripMenuItem1, Me.TSMTools, Me.TSMAccountSetting, Me.TSMIExit, Me.TSMHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(954, 27)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OrderDeliveryToolStripMenuItem
        '
        Me.OrderDeliveryToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OrderDeliveryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrderBookingToolStripMenuItem, Me.OrderStatusToolStripMenuItem, Me.DeliveryToolStripMenuItem, Me.TSMGlassPrescription, Me.TSPrinterSetting})
        Me.OrderDeliveryToolStripMenuItem.Name = "OrderDeliveryToolStripMenuItem"
        Me.OrderDeliveryToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.OrderDeliveryToolStripMenuItem.Size = New System.Drawing.Size(73, 23)
        Me.OrderDeliveryToolStripMenuItem.Text = "&Booking"
        '
        'OrderBookingToolStripMenuItem
        '
        Me.OrderBookingToolStripMenuItem.BackgroundImage = CType(resources.GetObject("OrderBookingToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.OrderBookingToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OrderBookingToolStripMenuItem.Enabled = False
        Me.OrderBookingToolStripMenuItem.Image = My.Resources.Resources.order
        Me.OrderBookingToolStripMenuItem.Name = "OrderBookingToolStripMenuItem"
        Me.OrderBookingToolStripMenuItem.Size = New System.Drawing.Size(195, 24)
        Me.OrderBookingToolStripMenuItem.Text = "Order Booking"
        '
        'OrderStatusToolStripMenuItem
        '
        Me.OrderStatusToolStripMenuItem.BackgroundImage = CType(resources.GetObject("OrderStatusToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.OrderStatusToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OrderStatusToolStripMenuItem.Image = My.Resources.Resources.preview
        Me.OrderStatusToolStripMenuItem.Name = "OrderStatusToolStripMenuItem"
        Me.OrderStatusToolStripMenuItem.Size = New System.Drawing.Size(195, 24)
        Me.OrderStatusToolStripMenuItem.Text = "Order Status"
        '
        'DeliveryToolStripMenuItem
        '
        Me.DeliveryToolStripMenuItem.BackgroundImage = CType(resources.GetObject("DeliveryToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.DeliveryToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DeliveryToolStripMenuItem.Enabled = False
        Me.DeliveryToolStripMenuItem.Image = My.Resources.Resources.Admission
        Me.DeliveryToolStripMenuItem.Name = "DeliveryToolStripMenuItem"
        Me.DeliveryToolStripMenuItem.Size = New System.Drawing.Size(195, 24)
        Me.DeliveryToolStripMenuItem.Text = "Delivery"
        '
        'TSMGlassPrescription
        '
        Me.TSMGlassPrescription.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMGlassPrescription.Enabled = False
        Me.TSMGlassPrescription.Image = My.Resources.Resources.GlassPrescription
        Me.TSMGlassPrescription.Name = "TSMGlassPrescription"
        Me.TSMGlassPrescription.Size = New System.Drawing.Size(195, 24)
        Me.TSMGlassPrescription.Text = "Glass Prescription"
        '
        'TSPrinterSetting
        '
        Me.TSPrinterSetting.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSPrinterSetting.Image = My.Resources.Resources.Printer
        Me.TSPrinterSetting.Name = "TSPrinterSetting"
        Me.TSPrinterSetting.Size = New System.Drawing.Size(195, 24)
        Me.TSPrinterSetting.Text = "Printer Setting"
        '
        'StockToolStripMenuItem
        '
        Me.StockToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StockRecieveToolStripMenuItem, Me.DamageItemEntryToolStripMenuItem})
        Me.StockToolStripMenuItem.Name = "StockToolStripMenuItem"
        Me.StockToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.StockToolStripMenuItem.Size = New System.Drawing.Size(55, 23)
        Me.StockToolStripMenuItem.Text = "&Stock"
        '
        'StockRecieveToolStripMenuItem
        '
        Me.StockRecieveToolStripMenuItem.BackgroundImage = CType(resources.GetObject("StockRecieveToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.StockRecieveToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StockRecieveToolStripMenuItem.Enabled = False
        Me.StockRecieveToolStripMenuItem.Name = "StockRecieveToolStripMenuItem"
        Me.StockRecieveToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.StockRecieveToolStripMenuItem.Text = "Stock Recieve"
        '
        'DamageItemEntryToolStripMenuItem
        '
        Me.DamageItemEntryToolStripMenuItem.BackgroundImage = CType(resources.GetObject("DamageItemEntryToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.DamageItemEntryToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DamageItemEntryToolStripMenuItem.Enabled = False
        Me.DamageItemEntryToolStripMenuItem.Name = "DamageItemEntryToolStripMenuItem"
        Me.DamageItemEntryToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.DamageItemEntryToolStripMenuItem.Text = "Damage Item Entry"
        '
        'FeedbackToolStripMenuItem
        '
        Me.FeedbackToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FeedbackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FeedbaToolStripMenuItem})
        Me.FeedbackToolStripMenuItem.Name = "FeedbackToolStripMenuItem"
        Me.FeedbackToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FeedbackToolStripMenuItem.Size = New System.Drawing.Size(82, 23)
        Me.FeedbackToolStripMenuItem.Text = "&Feedback"
        '
        'FeedbaToolStripMenuItem
        '
        Me.FeedbaToolStripMenuItem.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.FeedbaToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FeedbaToolStripMenuItem.Enabled = False
        Me.FeedbaToolStripMenuItem.Image = My.Resources.Resources.feedback
        Me.FeedbaToolStripMenuItem.Name = "FeedbaToolStripMenuItem"
        Me.FeedbaToolStripMenuItem.Size = New System.Drawing.Size(185, 24)
        Me.FeedbaToolStripMenuItem.Text = "Feedback Taking"
        '
        'TSMPrintSlip
        '
        Me.TSMPrintSlip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMPrintSlip.Enabled = False
        Me.TSMPrintSlip.Name = "TSMPrintSlip"
        Me.TSMPrintSlip.Size = New System.Drawing.Size(78, 23)
        Me.TSMPrintSlip.Text = "&Print Slip"
        '
        'TSMReport
        '
        Me.TSMReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMCashReport, Me.TSMDetailedDonationReport, Me.TSMRefundReport, Me.TSMOrderDetail, Me.TSMItemwiseDispenseReport, Me.StockReportToolStripMenuItem, Me.DetailedStockReportToolStripMenuItem, Me.FeedbackReportToolStripMenuItem, Me.OpticalSellReportToolStripMenuItem, Me.SearchNotRegisteredToolStripMenuItem, Me.ToolStripMenuItem1, Me.ReturnStockReportMenuItem, Me.TSMDamageReport, Me.TSMDispenseAnalysisReport, Me.TSMUndeliveredSpectacleDetail, Me.TSMSpectacleDeliveryAnalysis, Me.TSMISalesManwiseReport, Me.TSMIFitterReport, Me.TSMTimewiseOpticalBookingDeliveryReport, Me.RefractionVsBookedToolStripMenuItem})
        Me.TSMReport.Name = "TSMReport"
        Me.TSMReport.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.TSMReport.Size = New System.Drawing.Size(71, 23)
        Me.TSMReport.Text = "&Reports"
        '
        'TSMCashReport
        '
        Me.TSMCashReport.BackgroundImage = CType(resources.GetObject("TSMCashReport.BackgroundImage"), System.Drawing.Image)
        Me.TSMCashReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMCashReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMCashReport.Name = "TSMCashReport"
        Me.TSMCashReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMCashReport.Text = "Cash Report"
        '
        'TSMDetailedDonationReport
        '
        Me.TSMDetailedDonationReport.BackgroundImage = CType(resources.GetObject("TSMDetailedDonationReport.BackgroundImage"), System.Drawing.Image)
        Me.TSMDetailedDonationReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMDetailedDonationReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMDetailedDonationReport.Name = "TSMDetailedDonationReport"
        Me.TSMDetailedDonationReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMDetailedDonationReport.Text = "Detailed Cash Report"
        '
        'TSMRefundReport
        '
        Me.TSMRefundReport.BackgroundImage = CType(resources.GetObject("TSMRefundReport.BackgroundImage"), System.Drawing.Image)
        Me.TSMRefundReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMRefundReport.Image = CType(resources.GetObject("TSMRefundReport.Image"), System.Drawing.Image)
        Me.TSMRefundReport.Name = "TSMRefundReport"
        Me.TSMRefundReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMRefundReport.Text = "Refund Report"
        '
        'TSMOrderDetail
        '
        Me.TSMOrderDetail.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMOrderDetail.Image = My.Resources.Resources.ShowGrid
        Me.TSMOrderDetail.Name = "TSMOrderDetail"
        Me.TSMOrderDetail.Size = New System.Drawing.Size(312, 24)
        Me.TSMOrderDetail.Text = "Order Detail"
        '
        'TSMItemwiseDispenseReport
        '
        Me.TSMItemwiseDispenseReport.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMItemwiseDispenseReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMItemwiseDispenseReport.Name = "TSMItemwiseDispenseReport"
        Me.TSMItemwiseDispenseReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMItemwiseDispenseReport.Text = "Item wise Dispense Report"
        '
        'StockReportToolStripMenuItem
        '
        Me.StockReportToolStripMenuItem.BackgroundImage = CType(resources.GetObject("StockReportToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.StockReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StockReportToolStripMenuItem.Image = My.Resources.Resources.ShowGrid
        Me.StockReportToolStripMenuItem.Name = "StockReportToolStripMenuItem"
        Me.StockReportToolStripMenuItem.Size = New System.Drawing.Size(312, 24)
        Me.StockReportToolStripMenuItem.Text = "Stock Report"
        '
        'DetailedStockReportToolStripMenuItem
        '
        Me.DetailedStockReportToolStripMenuItem.BackgroundImage = CType(resources.GetObject("DetailedStockReportToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.DetailedStockReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DetailedStockReportToolStripMenuItem.Image = My.Resources.Resources.ShowGrid
        Me.DetailedStockReportToolStripMenuItem.Name = "DetailedStockReportToolStripMenuItem"
        Me.DetailedStockReportToolStripMenuItem.Size = New System.Drawing.Size(312, 24)
        Me.DetailedStockReportToolStripMenuItem.Text = "Detailed Stock Report"
        '
        'FeedbackReportToolStripMenuItem
        '
        Me.FeedbackReportToolStripMenuItem.BackgroundImage = CType(resources.GetObject("FeedbackReportToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.FeedbackReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FeedbackReportToolStripMenuItem.Image = CType(resources.GetObject("FeedbackReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FeedbackReportToolStripMenuItem.Name = "FeedbackReportToolStripMenuItem"
        Me.FeedbackReportToolStripMenuItem.Size = New System.Drawing.Size(312, 24)
        Me.FeedbackReportToolStripMenuItem.Text = "Feedback Report"
        '
        'OpticalSellReportToolStripMenuItem
        '
        Me.OpticalSellReportToolStripMenuItem.BackgroundImage = CType(resources.GetObject("OpticalSellReportToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.OpticalSellReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OpticalSellReportToolStripMenuItem.Image = CType(resources.GetObject("OpticalSellReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpticalSellReportToolStripMenuItem.Name = "OpticalSellReportToolStripMenuItem"
        Me.OpticalSellReportToolStripMenuItem.Size = New System.Drawing.Size(312, 24)
        Me.OpticalSellReportToolStripMenuItem.Text = "Category wise Item dispense Report"
        '
        'SearchNotRegisteredToolStripMenuItem
        '
        Me.SearchNotRegisteredToolStripMenuItem.BackgroundImage = CType(resources.GetObject("SearchNotRegisteredToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.SearchNotRegisteredToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SearchNotRegisteredToolStripMenuItem.Image = CType(resources.GetObject("SearchNotRegisteredToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchNotRegisteredToolStripMenuItem.Name = "SearchNotRegisteredToolStripMenuItem"
        Me.SearchNotRegisteredToolStripMenuItem.Size = New System.Drawing.Size(312, 24)
        Me.SearchNotRegisteredToolStripMenuItem.Text = "Search (Not Registered)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(312, 24)
        Me.ToolStripMenuItem1.Text = "Dispense Report"
        '
        'ReturnStockReportMenuItem
        '
        Me.ReturnStockReportMenuItem.BackgroundImage = CType(resources.GetObject("ReturnStockReportMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ReturnStockReportMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReturnStockReportMenuItem.Image = CType(resources.GetObject("ReturnStockReportMenuItem.Image"), System.Drawing.Image)
        Me.ReturnStockReportMenuItem.Name = "ReturnStockReportMenuItem"
        Me.ReturnStockReportMenuItem.Size = New System.Drawing.Size(312, 24)
        Me.ReturnStockReportMenuItem.Text = "Return Stock Report"
        '
        'TSMDamageReport
        '
        Me.TSMDamageReport.BackgroundImage = CType(resources.GetObject("TSMDamageReport.BackgroundImage"), System.Drawing.Image)
        Me.TSMDamageReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMDamageReport.Image = CType(resources.GetObject("TSMDamageReport.Image"), System.Drawing.Image)
        Me.TSMDamageReport.Name = "TSMDamageReport"
        Me.TSMDamageReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMDamageReport.Text = "Damage Item Report"
        '
        'TSMDispenseAnalysisReport
        '
        Me.TSMDispenseAnalysisReport.BackgroundImage = CType(resources.GetObject("TSMDispenseAnalysisReport.BackgroundImage"), System.Drawing.Image)
        Me.TSMDispenseAnalysisReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMDispenseAnalysisReport.Image = CType(resources.GetObject("TSMDispenseAnalysisReport.Image"), System.Drawing.Image)
        Me.TSMDispenseAnalysisReport.Name = "TSMDispenseAnalysisReport"
        Me.TSMDispenseAnalysisReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMDispenseAnalysisReport.Text = "Spectacle Dispense Analysis"
        '
        'TSMUndeliveredSpectacleDetail
        '
        Me.TSMUndeliveredSpectacleDetail.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMUndeliveredSpectacleDetail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMUndeliveredSpectacleDetail.Image = CType(resources.GetObject("TSMUndeliveredSpectacleDetail.Image"), System.Drawing.Image)
        Me.TSMUndeliveredSpectacleDetail.Name = "TSMUndeliveredSpectacleDetail"
        Me.TSMUndeliveredSpectacleDetail.Size = New System.Drawing.Size(312, 24)
        Me.TSMUndeliveredSpectacleDetail.Text = "Undelivered Spectacle Report"
        '
        'TSMSpectacleDeliveryAnalysis
        '
        Me.TSMSpectacleDeliveryAnalysis.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMSpectacleDeliveryAnalysis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMSpectacleDeliveryAnalysis.Image = CType(resources.GetObject("TSMSpectacleDeliveryAnalysis.Image"), System.Drawing.Image)
        Me.TSMSpectacleDeliveryAnalysis.Name = "TSMSpectacleDeliveryAnalysis"
        Me.TSMSpectacleDeliveryAnalysis.Size = New System.Drawing.Size(312, 24)
        Me.TSMSpectacleDeliveryAnalysis.Text = "Spectacle delivery analysis"
        '
        'TSMISalesManwiseReport
        '
        Me.TSMISalesManwiseReport.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMISalesManwiseReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMISalesManwiseReport.Name = "TSMISalesManwiseReport"
        Me.TSMISalesManwiseReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMISalesManwiseReport.Text = "Sales Man wise Report"
        '
        'TSMIFitterReport
        '
        Me.TSMIFitterReport.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMIFitterReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMIFitterReport.Name = "TSMIFitterReport"
        Me.TSMIFitterReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMIFitterReport.Text = "Fitter Report"
        '
        'TSMTimewiseOpticalBookingDeliveryReport
        '
        Me.TSMTimewiseOpticalBookingDeliveryReport.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMTimewiseOpticalBookingDeliveryReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMTimewiseOpticalBookingDeliveryReport.Name = "TSMTimewiseOpticalBookingDeliveryReport"
        Me.TSMTimewiseOpticalBookingDeliveryReport.ShowShortcutKeys = False
        Me.TSMTimewiseOpticalBookingDeliveryReport.Size = New System.Drawing.Size(312, 24)
        Me.TSMTimewiseOpticalBookingDeliveryReport.Text = "Timewise Optical Booking/Delivery"
        '
        'TSMMaster
        '
        Me.TSMMaster.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrameMasterToolStripMenuItem, Me.FittedMasterToolStripMenuItem, Me.TSMISalesManMaster, Me.ShopMasterToolStripMenuItem, Me.PatientTypeMasterToolStripMenuItem, Me.GlassMasterToolStripMenuItem, Me.GlassMasterToolStripMenuItem1, Me.RemarkMasterToolStripMenuItem, Me.AuthorityMasterToolStripMenuItem, Me.AxisMasterToolStripMenuItem, Me.CompanyTitleMasterToolStripMenuItem, Me.ItemTypeMasterToolStripMenuItem, Me.VisionMasterToolStripMenuItem, Me.OrderCancelReasonMasterToolStripMenuItem, Me.TSMGLASSAMOUNTMASTER, Me.OperatorMasterToolStripMenuItem})
        Me.TSMMaster.Enabled = False
        Me.TSMMaster.Name = "TSMMaster"
        Me.TSMMaster.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.TSMMaster.Size = New System.Drawing.Size(67, 23)
        Me.TSMMaster.Text = "&Master"
        '
        'FrameMasterToolStripMenuItem
        '
        Me.FrameMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("FrameMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.FrameMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FrameMasterToolStripMenuItem.Name = "FrameMasterToolStripMenuItem"
        Me.FrameMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.FrameMasterToolStripMenuItem.Text = "Frame Master"
        '
        'FittedMasterToolStripMenuItem
        '
        Me.FittedMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("FittedMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.FittedMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FittedMasterToolStripMenuItem.Name = "FittedMasterToolStripMenuItem"
        Me.FittedMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.FittedMasterToolStripMenuItem.Text = "Fitted Master"
        '
        'TSMISalesManMaster
        '
        Me.TSMISalesManMaster.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMISalesManMaster.Name = "TSMISalesManMaster"
        Me.TSMISalesManMaster.Size = New System.Drawing.Size(265, 24)
        Me.TSMISalesManMaster.Text = "Sales Man Master"
        '
        'ShopMasterToolStripMenuItem
        '
        Me.ShopMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ShopMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ShopMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShopMasterToolStripMenuItem.Name = "ShopMasterToolStripMenuItem"
        Me.ShopMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.ShopMasterToolStripMenuItem.Text = "Shop Master"
        '
        'PatientTypeMasterToolStripMenuItem
        '
        Me.PatientTypeMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("PatientTypeMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.PatientTypeMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PatientTypeMasterToolStripMenuItem.Name = "PatientTypeMasterToolStripMenuItem"
        Me.PatientTypeMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.PatientTypeMasterToolStripMenuItem.Text = "Patient Type Master"
        '
        'GlassMasterToolStripMenuItem
        '
        Me.GlassMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("GlassMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.GlassMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GlassMasterToolStripMenuItem.Name = "GlassMasterToolStripMenuItem"
        Me.GlassMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.GlassMasterToolStripMenuItem.Text = "Glass Master"
        '
        'GlassMasterToolStripMenuItem1
        '
        Me.GlassMasterToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("GlassMasterToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.GlassMasterToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GlassMasterToolStripMenuItem1.Name = "GlassMasterToolStripMenuItem1"
        Me.GlassMasterToolStripMenuItem1.Size = New System.Drawing.Size(265, 24)
        Me.GlassMasterToolStripMenuItem1.Text = "Grade Master"
        '
        'RemarkMasterToolStripMenuItem
        '
        Me.RemarkMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("RemarkMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.RemarkMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RemarkMasterToolStripMenuItem.Enabled = False
        Me.RemarkMasterToolStripMenuItem.Name = "RemarkMasterToolStripMenuItem"
        Me.RemarkMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.RemarkMasterToolStripMenuItem.Text = "Remark Master"
        '
        'AuthorityMasterToolStripMenuItem
        '
        Me.AuthorityMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("AuthorityMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.AuthorityMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AuthorityMasterToolStripMenuItem.Name = "AuthorityMasterToolStripMenuItem"
        Me.AuthorityMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.AuthorityMasterToolStripMenuItem.Text = "Authority Master"
        '
        'AxisMasterToolStripMenuItem
        '
        Me.AxisMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("AxisMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.AxisMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AxisMasterToolStripMenuItem.Name = "AxisMasterToolStripMenuItem"
        Me.AxisMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.AxisMasterToolStripMenuItem.Text = "Axis Master"
        '
        'CompanyTitleMasterToolStripMenuItem
        '
        Me.CompanyTitleMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("CompanyTitleMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.CompanyTitleMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CompanyTitleMasterToolStripMenuItem.Name = "CompanyTitleMasterToolStripMenuItem"
        Me.CompanyTitleMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.CompanyTitleMasterToolStripMenuItem.Text = "Company Title Master"
        '
        'ItemTypeMasterToolStripMenuItem
        '
        Me.ItemTypeMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ItemTypeMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ItemTypeMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ItemTypeMasterToolStripMenuItem.Name = "ItemTypeMasterToolStripMenuItem"
        Me.ItemTypeMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.ItemTypeMasterToolStripMenuItem.Text = "Item Type Master"
        '
        'VisionMasterToolStripMenuItem
        '
        Me.VisionMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("VisionMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.VisionMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.VisionMasterToolStripMenuItem.Name = "VisionMasterToolStripMenuItem"
        Me.VisionMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.VisionMasterToolStripMenuItem.Text = "Vision Master"
        '
        'OrderCancelReasonMasterToolStripMenuItem
        '
        Me.OrderCancelReasonMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("OrderCancelReasonMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.OrderCancelReasonMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OrderCancelReasonMasterToolStripMenuItem.Name = "OrderCancelReasonMasterToolStripMenuItem"
        Me.OrderCancelReasonMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.OrderCancelReasonMasterToolStripMenuItem.Text = "Order Cancel Reason Master"
        '
        'TSMGLASSAMOUNTMASTER
        '
        Me.TSMGLASSAMOUNTMASTER.BackgroundImage = CType(resources.GetObject("TSMGLASSAMOUNTMASTER.BackgroundImage"), System.Drawing.Image)
        Me.TSMGLASSAMOUNTMASTER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMGLASSAMOUNTMASTER.Name = "TSMGLASSAMOUNTMASTER"
        Me.TSMGLASSAMOUNTMASTER.Size = New System.Drawing.Size(265, 24)
        Me.TSMGLASSAMOUNTMASTER.Text = "Glass Amount Master"
        '
        'OperatorMasterToolStripMenuItem
        '
        Me.OperatorMasterToolStripMenuItem.BackgroundImage = CType(resources.GetObject("OperatorMasterToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.OperatorMasterToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OperatorMasterToolStripMenuItem.Name = "OperatorMasterToolStripMenuItem"
        Me.OperatorMasterToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.OperatorMasterToolStripMenuItem.Text = "Operator Master"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefundOpticalToolStripMenuItem, Me.UpdateOpticalRecordToolStripMenuItem, Me.ModuleAuthorityToolStripMenuItem, Me.OpeningStockBalanceBackupToolStripMenuItem})
        Me.ExitToolStripMenuItem1.Enabled = False
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(60, 23)
        Me.ExitToolStripMenuItem1.Text = "&Utility"
        '
        'RefundOpticalToolStripMenuItem
        '
        Me.RefundOpticalToolStripMenuItem.BackgroundImage = CType(resources.GetObject("RefundOpticalToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.RefundOpticalToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RefundOpticalToolStripMenuItem.Name = "RefundOpticalToolStripMenuItem"
        Me.RefundOpticalToolStripMenuItem.Size = New System.Drawing.Size(278, 24)
        Me.RefundOpticalToolStripMenuItem.Text = "Refund / Cancel Order"
        '
        'UpdateOpticalRecordToolStripMenuItem
        '
        Me.UpdateOpticalRecordToolStripMenuItem.BackgroundImage = CType(resources.GetObject("UpdateOpticalRecordToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.UpdateOpticalRecordToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UpdateOpticalRecordToolStripMenuItem.Enabled = False
        Me.UpdateOpticalRecordToolStripMenuItem.Name = "UpdateOpticalRecordToolStripMenuItem"
        Me.UpdateOpticalRecordToolStripMenuItem.Size = New System.Drawing.Size(278, 24)
        Me.UpdateOpticalRecordToolStripMenuItem.Text = "Update Optical Record"
        '
        'ModuleAuthorityToolStripMenuItem
        '
        Me.ModuleAuthorityToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ModuleAuthorityToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ModuleAuthorityToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ModuleAuthorityToolStripMenuItem.Name = "ModuleAuthorityToolStripMenuItem"
        Me.ModuleAuthorityToolStripMenuItem.Size = New System.Drawing.Size(278, 24)
        Me.ModuleAuthorityToolStripMenuItem.Text = "Module Authority"
        '
        'OpeningStockBalanceBackupToolStripMenuItem
        '
        Me.OpeningStockBalanceBackupToolStripMenuItem.BackgroundImage = CType(resources.GetObject("OpeningStockBalanceBackupToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.OpeningStockBalanceBackupToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OpeningStockBalanceBackupToolStripMenuItem.Name = "OpeningStockBalanceBackupToolStripMenuItem"
        Me.OpeningStockBalanceBackupToolStripMenuItem.Size = New System.Drawing.Size(278, 24)
        Me.OpeningStockBalanceBackupToolStripMenuItem.Text = "Opening Stock Balance Backup"
        '
        'TSMTools
        '
        Me.TSMTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSDefatultSoftwareSetting, Me.TSUserAuthority, Me.TSDataBaseBackup, Me.TSDBSetting})
        Me.TSMTools.Enabled = False
        Me.TSMTools.Name = "TSMTools"
        Me.TSMTools.Size = New System.Drawing.Size(55, 23)
        Me.TSMTools.Text = "Tools"
        '
        'TSDefatultSoftwareSetting
        '
        Me.TSDefatultSoftwareSetting.BackgroundImage = CType(resources.GetObject("TSDefatultSoftwareSetting.BackgroundImage"), System.Drawing.Image)
        Me.TSDefatultSoftwareSetting.Name = "TSDefatultSoftwareSetting"
        Me.TSDefatultSoftwareSetting.Size = New System.Drawing.Size(236, 24)
        Me.TSDefatultSoftwareSetting.Text = "Default Software Setting"
        '
        'TSUserAuthority
        '
        Me.TSUserAuthority.BackgroundImage = CType(resources.GetObject("TSUserAuthority.BackgroundImage"), System.Drawing.Image)
        Me.TSUserAuthority.Image = My.Resources.Resources.Setting
        Me.TSUserAuthority.Name = "TSUserAuthority"
        Me.TSUserAuthority.Size = New System.Drawing.Size(236, 24)
        Me.TSUserAuthority.Text = "User Authority"
        '
        'TSDataBaseBackup
        '
        Me.TSDataBaseBackup.BackgroundImage = CType(resources.GetObject("TSDataBaseBackup.BackgroundImage"), System.Drawing.Image)
        Me.TSDataBaseBackup.Image = My.Resources.Resources.download_database
        Me.TSDataBaseBackup.Name = "TSDataBaseBackup"
        Me.TSDataBaseBackup.Size = New System.Drawing.Size(236, 24)
        Me.TSDataBaseBackup.Text = "Data Base Backup"
        '
        'TSDBSetting
        '
        Me.TSDBSetting.BackgroundImage = CType(resources.GetObject("TSDBSetting.BackgroundImage"), System.Drawing.Image)
        Me.TSDBSetting.Image = My.Resources.Resources.download_database
        Me.TSDBSetting.Name = "TSDBSetting"
        Me.TSDBSetting.Size = New System.Drawing.Size(236, 24)
        Me.TSDBSetting.Text = "Data Base Setting"
        '
        'TSMAccountSetting
        '
        Me.TSMAccountSetting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMAccountSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMLogin, Me.TSMLogout, Me.TSMChangePassword})
        Me.TSMAccountSetting.Name = "TSMAccountSetting"
        Me.TSMAccountSetting.Size = New System.Drawing.Size(99, 23)
        Me.TSMAccountSetting.Text = "User &Accout"
        '
        'TSMLogin
        '
        Me.TSMLogin.BackgroundImage = CType(resources.GetObject("TSMLogin.BackgroundImage"), System.Drawing.Image)
        Me.TSMLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMLogin.Image = My.Resources.Resources.SecurityLock
        Me.TSMLogin.Name = "TSMLogin"
        Me.TSMLogin.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.TSMLogin.Size = New System.Drawing.Size(236, 24)
        Me.TSMLogin.Text = "Login"
        '
        'TSMLogout
        '
        Me.TSMLogout.BackgroundImage = CType(resources.GetObject("TSMLogout.BackgroundImage"), System.Drawing.Image)
        Me.TSMLogout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMLogout.Enabled = False
        Me.TSMLogout.Image = My.Resources.Resources.Logout
        Me.TSMLogout.Name = "TSMLogout"
        Me.TSMLogout.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.TSMLogout.Size = New System.Drawing.Size(236, 24)
        Me.TSMLogout.Text = "Logout"
        '
        'TSMChangePassword
        '
        Me.TSMChangePassword.BackgroundImage = CType(resources.GetObject("TSMChangePassword.BackgroundImage"), System.Drawing.Image)
        Me.TSMChangePassword.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMChangePassword.Enabled = False
        Me.TSMChangePassword.Image = My.Resources.Resources.user_group
        Me.TSMChangePassword.Name = "TSMChangePassword"
        Me.TSMChangePassword.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.TSMChangePassword.Size = New System.Drawing.Size(236, 24)
        Me.TSMChangePassword.Text = "Change Password"
        '
        'TSMIExit
        '
        Me.TSMIExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSMIExit.Name = "TSMIExit"
        Me.TSMIExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.TSMIExit.Size = New System.Drawing.Size(45, 23)
        Me.TSMIExit.Text = "&Exit"
        '
        'TSMHelp
        '
        Me.TSMHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMAbout})
        Me.TSMHelp.Name = "TSMHelp"
        Me.TSMHelp.Size = New System.Drawing.Size(51, 23)
        Me.TSMHelp.Text = "&Help"
        '
        'TSMAbout
        '
        Me.TSMAbout.BackgroundImage = My.Resources.Resources.MenuTopBlue
        Me.TSMAbout.Name = "TSMAbout"
        Me.TSMAbout.Size = New System.Drawing.Size(151, 24)
        Me.TSMAbout.Text = "About OMS"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.TSSMProcessing, Me.ToolStripStatusLabel4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 569)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(954, 23)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(43, 18)
        Me.ToolStripStatusLabel1.Text = "User :"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 18)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(166, 18)
        Me.ToolStripStatusLabel3.Text = "                                                     "
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(44, 18)
        Me.ToolStripStatusLabel5.Text = "Date :"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(141, 18)
        Me.ToolStripStatusLabel6.Text = "ToolStripStatusLabel5"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(52, 18)
        Me.ToolStripStatusLabel7.Text = "               "
        '
        'TSSMProcessing
        '
        Me.TSSMProcessing.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSSMProcessing.ForeColor = System.Drawing.Color.Red
        Me.TSSMProcessing.Name = "TSSMProcessing"
        Me.TSSMProcessing.Size = New System.Drawing.Size(86, 18)
        Me.TSSMProcessing.Text = "Processing..."
        Me.TSSMProcessing.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(493, 18)
        Me.ToolStripStatusLabel4.Spring = True
        Me.ToolStripStatusLabel4.Text = "Developed by: IT Department, Northwind Eye Trust"
        Me.ToolStripStatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStrip
        '
        Me.ToolStrip.BackgroundImage = My.Resources.Resources.OMSToolbg
        Me.ToolStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSOrderBooking, Me.ToolStripSeparator3, Me.TSDelivery, Me.ToolStripSeparator5, Me.TSGlassPrescription, Me.ToolStripSeparator7, Me.TSFeedback, Me.ToolStripSeparator8, Me.TSOrderStatus, Me.ToolStripSeparator6, Me.TSMenuAuthoritySetting, Me.ToolStripSeparator2, Me.TSDataBaseSetting, Me.ToolStripSeparator1, Me.TSBackup, Me.ToolStripSeparator4, Me.TSLogin, Me.TSExit, Me.TSLogout})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 27)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(954, 25)
        Me.ToolStrip.TabIndex = 12
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TSOrderBooking
        '
        Me.TSOrderBooking.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSOrderBooking.Enabled = False
        Me.TSOrderBooking.Image = My.Resources.Resources.order
        Me.TSOrderBooking.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSOrderBooking.Name = "TSOrderBooking"
        Me.TSOrderBooking.Size = New System.Drawing.Size(23, 22)
        Me.TSOrderBooking.ToolTipText = "Order Booking"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TSDelivery
        '
        Me.TSDelivery.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSDelivery.Enabled = False
        Me.TSDelivery.Image = My.Resources.Resources.Admission
        Me.TSDelivery.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSDelivery.Name = "TSDelivery"
        Me.TSDelivery.Size = New System.Drawing.Size(23, 22)
        Me.TSDelivery.Text = "Delivery"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'TSGlassPrescription
        '
        Me.TSGlassPrescription.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSGlassPrescription.Enabled = False
        Me.TSGlassPrescription.Image = My.Resources.Resources.GlassPrescription
        Me.TSGlassPrescription.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSGlassPrescription.Name = "TSGlassPrescription"
        Me.TSGlassPrescription.Size = New System.Drawing.Size(23, 22)
        Me.TSGlassPrescription.Text = "ToolStripButton1"
        Me.TSGlassPrescription.ToolTipText = "Glass Prescription"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'TSFeedback
        '
        Me.TSFeedback.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSFeedback.Enabled = False
        Me.TSFeedback.Image = My.Resources.Resources.feedback
        Me.TSFeedback.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSFeedback.Name = "TSFeedback"
        Me.TSFeedback.Size = New System.Drawing.Size(23, 22)
        Me.TSFeedback.ToolTipText = "Feedback Taking"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'TSOrderStatus
        '
        Me.TSOrderStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSOrderStatus.Image = My.Resources.Resources.preview
        Me.TSOrderStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSOrderStatus.Name = "TSOrderStatus"
        Me.TSOrderStatus.Size = New System.Drawing.Size(23, 22)
        Me.TSOrderStatus.Text = "Check Order Status"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'TSMenuAuthoritySetting
        '
        Me.TSMenuAuthoritySetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMenuAuthoritySetting.Enabled = False
        Me.TSMenuAuthoritySetting.Image = My.Resources.Resources.Setting
        Me.TSMenuAuthoritySetting.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSMenuAuthoritySetting.Name = "TSMenuAuthoritySetting"
        Me.TSMenuAuthoritySetting.Size = New System.Drawing.Size(23, 22)
        Me.TSMenuAuthoritySetting.ToolTipText = "User Authority"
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'TSLogin
        '
        Me.TSLogin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSLogin.Image = My.Resources.Resources.SecurityLock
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
        'RefractionVsBookedToolStripMenuItem
        '
        Me.RefractionVsBookedToolStripMenuItem.Name = "RefractionVsBookedToolStripMenuItem"
        Me.RefractionVsBookedToolStripMenuItem.Size = New System.Drawing.Size(312, 24)
        Me.RefractionVsBookedToolStripMenuItem.Text = "Refraction Vs Booked"
        '
        'OpticalMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.OMS
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(954, 592)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "OpticalMDI"
        Me.Text = "OPTICAL DEPARTMENT"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OrderDeliveryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderBookingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeliveryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockRecieveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DamageItemEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FeedbaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMCashReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailedStockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FeedbackReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpticalSellReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrameMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShopMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FittedMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlassMasterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemarkMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuthorityMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AxisMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyTitleMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisionMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderCancelReasonMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OperatorMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefundOpticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateOpticalRecordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSSMProcessing As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PatientTypeMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlassMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemTypeMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModuleAuthorityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpeningStockBalanceBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchNotRegisteredToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReturnStockReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDetailedDonationReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMRefundReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMPrintSlip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMGLASSAMOUNTMASTER As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMAccountSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDamageReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDispenseAnalysisReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TSOrderBooking As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMenuAuthoritySetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSDataBaseSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBackup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSLogin As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSDefatultSoftwareSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSUserAuthority As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSDataBaseBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSDBSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSDelivery As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSOrderStatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSLogout As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMUndeliveredSpectacleDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSpectacleDeliveryAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMGlassPrescription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSGlassPrescription As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSPrinterSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMISalesManMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSFeedback As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMISalesManwiseReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSMOrderDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItemwiseDispenseReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIFitterReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMTimewiseOpticalBookingDeliveryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefractionVsBookedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
