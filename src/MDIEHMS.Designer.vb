<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIEHMS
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIEHMS))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSUserName = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSCollectionLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSCollection = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSSLblWorking = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSDateTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.TSMRecordEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMNewPtsReg = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMUpdatePtsRegistration = New System.Windows.Forms.ToolStripMenuItem
        Me.TsmMedicalRecord = New System.Windows.Forms.ToolStripMenuItem
        Me.TsmMREntry = New System.Windows.Forms.ToolStripMenuItem
        Me.TsmFUPEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIAdmission = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMSINewAdmission = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMSIRefund = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMSICancelBill = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMReprint = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMCashDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMChargeList = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMChargeDescription = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMSIAdmissionOption = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMWard = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIChangePatientStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIRoomTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIReceivePatient = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIHoldRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIReleaseRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIDischargePatient = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIMedicineTemplate = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIAddMedicine = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIFallowupPlaceMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIWardPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSPatientEnquiry = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMRegistrationCashReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMRegistrationCashDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMOperatorwiseOPD = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMCategorisedOPDReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIReferralPatientReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMAdmissionReport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIPaymentModewiseReport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMSubsidyFreeReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIAdmissionAnalysisReport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMAdmittedPatientReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMICorporatewiseCreditReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMWardReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIWardPatientReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIDischargeReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMRoomStatusReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMIPatientStatusReport = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMMasterSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMSMSService = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMProxySetting = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMDefaultSoftwareSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMUserMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMMenuAuthoritySetting = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMDataBaseSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMBackUp = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMPrinterSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMAccount = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMLogin = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMLogout = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMChangePassword = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMExit = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutTSM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.TSNewPtsRegistration = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBAdmission = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSDischargePatient = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TSEnquiry = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMenuAuthoritySetting = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSDataBaseSetting = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBackup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TSLogin = New System.Windows.Forms.ToolStripButton
        Me.TSExit = New System.Windows.Forms.ToolStripButton
        Me.TSLogout = New System.Windows.Forms.ToolStripButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MRDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperatorWiseSurgicalFollowupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.TSUserName, Me.TSCollectionLabel, Me.TSCollection, Me.TSSLblWorking, Me.ToolStripStatusLabel2, Me.TSDateTime, Me.ToolStripStatusLabel4})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 538)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(796, 24)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(75, 19)
        Me.ToolStripStatusLabel.Text = "User Name : "
        '
        'TSUserName
        '
        Me.TSUserName.AutoSize = False
        Me.TSUserName.ForeColor = System.Drawing.Color.Blue
        Me.TSUserName.Name = "TSUserName"
        Me.TSUserName.Size = New System.Drawing.Size(160, 19)
        Me.TSUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TSCollectionLabel
        '
        Me.TSCollectionLabel.Name = "TSCollectionLabel"
        Me.TSCollectionLabel.Size = New System.Drawing.Size(65, 19)
        Me.TSCollectionLabel.Text = "Collection:"
        Me.TSCollectionLabel.Visible = False
        '
        'TSCollection
        '
        Me.TSCollection.AutoSize = False
        Me.TSCollection.ForeColor = System.Drawing.Color.Red
        Me.TSCollection.Name = "TSCollection"
        Me.TSCollection.Size = New System.Drawing.Size(100, 19)
        Me.TSCollection.Text = "Rs. 10000"
        Me.TSCollection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TSCollection.Visible = False
        '
        'TSSLblWorking
        '
        Me.TSSLblWorking.AutoSize = False
        Me.TSSLblWorking.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSSLblWorking.ForeColor = System.Drawing.Color.Red
        Me.TSSLblWorking.Name = "TSSLblWorking"
        Me.TSSLblWorking.Size = New System.Drawing.Size(91, 19)
        Me.TSSLblWorking.Text = "Processing..."
        Me.TSSLblWorking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TSSLblWorking.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(64, 19)
        Me.ToolStripStatusLabel2.Text = "Date Time:"
        '
        'TSDateTime
        '
        Me.TSDateTime.AutoSize = False
        Me.TSDateTime.ForeColor = System.Drawing.Color.Blue
        Me.TSDateTime.Name = "TSDateTime"
        Me.TSDateTime.Size = New System.Drawing.Size(150, 19)
        Me.TSDateTime.Text = "Date Time"
        Me.TSDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(332, 19)
        Me.ToolStripStatusLabel4.Spring = True
        Me.ToolStripStatusLabel4.Text = "Developed by: IT Department , Example Trust"
        Me.ToolStripStatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip
        '
        Me.MenuStrip.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.MenuStrip.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMRecordEntry, Me.TsmMedicalRecord, Me.TSMIAdmission, Me.TSMWard, Me.TSMReport, Me.TSMMasterSetting, Me.ToolsMenu, Me.TSMAccount, Me.TSMExit, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(796, 26)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'TSMRecordEntry
        '
        Me.TSMRecordEntry.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMNewPtsReg, Me.TSMUpdatePtsRegistration})
        Me.TSMRecordEntry.Name = "TSMRecordEntry"
        Me.TSMRecordEntry.Size = New System.Drawing.Size(94, 22)
        Me.TSMRecordEntry.Text = "Re&gistration"
        '
        'TSMNewPtsReg
        '
        Me.TSMNewPtsReg.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMNewPtsReg.Enabled = False
        Me.TSMNewPtsReg.Image = CType(resources.GetObject("TSMNewPtsReg.Image"), System.Drawing.Image)
        Me.TSMNewPtsReg.Name = "TSMNewPtsReg"
        Me.TSMNewPtsReg.Size = New System.Drawing.Size(207, 22)
        Me.TSMNewPtsReg.Text = "New Pt's Registration"
        '
        'TSMUpdatePtsRegistration
        '
        Me.TSMUpdatePtsRegistration.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMUpdatePtsRegistration.Enabled = False
        Me.TSMUpdatePtsRegistration.Image = My.Resources.Resources.Rename
        Me.TSMUpdatePtsRegistration.Name = "TSMUpdatePtsRegistration"
        Me.TSMUpdatePtsRegistration.Size = New System.Drawing.Size(207, 22)
        Me.TSMUpdatePtsRegistration.Text = "Update Registration"
        '
        'TsmMedicalRecord
        '
        Me.TsmMedicalRecord.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmMREntry, Me.TsmFUPEntry})
        Me.TsmMedicalRecord.Name = "TsmMedicalRecord"
        Me.TsmMedicalRecord.Size = New System.Drawing.Size(115, 22)
        Me.TsmMedicalRecord.Text = "Medical Record"
        '
        'TsmMREntry
        '
        Me.TsmMREntry.Enabled = False
        Me.TsmMREntry.Name = "TsmMREntry"
        Me.TsmMREntry.Size = New System.Drawing.Size(206, 22)
        Me.TsmMREntry.Text = "Medical Record Entry"
        '
        'TsmFUPEntry
        '
        Me.TsmFUPEntry.Enabled = False
        Me.TsmFUPEntry.Name = "TsmFUPEntry"
        Me.TsmFUPEntry.Size = New System.Drawing.Size(206, 22)
        Me.TsmFUPEntry.Text = "Followup Entry"
        '
        'TSMIAdmission
        '
        Me.TSMIAdmission.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMSINewAdmission, Me.TSMSIRefund, Me.TSMSICancelBill, Me.TSMReprint, Me.TSMCashDetail, Me.TSMChargeList, Me.TSMChargeDescription, Me.TSMSIAdmissionOption})
        Me.TSMIAdmission.Name = "TSMIAdmission"
        Me.TSMIAdmission.Size = New System.Drawing.Size(85, 22)
        Me.TSMIAdmission.Text = "&Admission"
        '
        'TSMSINewAdmission
        '
        Me.TSMSINewAdmission.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMSINewAdmission.Enabled = False
        Me.TSMSINewAdmission.Image = My.Resources.Resources.Admission
        Me.TSMSINewAdmission.Name = "TSMSINewAdmission"
        Me.TSMSINewAdmission.Size = New System.Drawing.Size(242, 22)
        Me.TSMSINewAdmission.Text = "Admission and Billing"
        '
        'TSMSIRefund
        '
        Me.TSMSIRefund.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMSIRefund.Enabled = False
        Me.TSMSIRefund.Image = My.Resources.Resources.Refund_128
        Me.TSMSIRefund.Name = "TSMSIRefund"
        Me.TSMSIRefund.Size = New System.Drawing.Size(242, 22)
        Me.TSMSIRefund.Text = "Refund Bill"
        '
        'TSMSICancelBill
        '
        Me.TSMSICancelBill.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMSICancelBill.Enabled = False
        Me.TSMSICancelBill.Image = My.Resources.Resources.Close
        Me.TSMSICancelBill.Name = "TSMSICancelBill"
        Me.TSMSICancelBill.Size = New System.Drawing.Size(242, 22)
        Me.TSMSICancelBill.Text = "Cancel Bill"
        '
        'TSMReprint
        '
        Me.TSMReprint.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMReprint.Enabled = False
        Me.TSMReprint.Image = My.Resources.Resources.Printer
        Me.TSMReprint.Name = "TSMReprint"
        Me.TSMReprint.Size = New System.Drawing.Size(242, 22)
        Me.TSMReprint.Text = "Duplicate Receipt Print"
        '
        'TSMCashDetail
        '
        Me.TSMCashDetail.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMCashDetail.Enabled = False
        Me.TSMCashDetail.Image = My.Resources.Resources.bill_of_document
        Me.TSMCashDetail.Name = "TSMCashDetail"
        Me.TSMCashDetail.Size = New System.Drawing.Size(242, 22)
        Me.TSMCashDetail.Text = "Bill Detail"
        '
        'TSMChargeList
        '
        Me.TSMChargeList.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMChargeList.Enabled = False
        Me.TSMChargeList.Image = My.Resources.Resources.ShowGrid
        Me.TSMChargeList.Name = "TSMChargeList"
        Me.TSMChargeList.Size = New System.Drawing.Size(242, 22)
        Me.TSMChargeList.Text = "Charge List"
        '
        'TSMChargeDescription
        '
        Me.TSMChargeDescription.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMChargeDescription.Enabled = False
        Me.TSMChargeDescription.Image = My.Resources.Resources.ShowGrid
        Me.TSMChargeDescription.Name = "TSMChargeDescription"
        Me.TSMChargeDescription.Size = New System.Drawing.Size(242, 22)
        Me.TSMChargeDescription.Text = "Surgery Charge Description"
        '
        'TSMSIAdmissionOption
        '
        Me.TSMSIAdmissionOption.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMSIAdmissionOption.Enabled = False
        Me.TSMSIAdmissionOption.Image = My.Resources.Resources.Options
        Me.TSMSIAdmissionOption.Name = "TSMSIAdmissionOption"
        Me.TSMSIAdmissionOption.Size = New System.Drawing.Size(242, 22)
        Me.TSMSIAdmissionOption.Text = "Admission Option"
        '
        'TSMWard
        '
        Me.TSMWard.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIChangePatientStatus, Me.TSMIRoomTransfer, Me.TSMIReceivePatient, Me.TSMIHoldRoom, Me.TSMIReleaseRoom, Me.TSMIDischargePatient, Me.TSMIMedicineTemplate, Me.TSMIAddMedicine, Me.TSMIFallowupPlaceMaster, Me.TSMIWardPanel})
        Me.TSMWard.Name = "TSMWard"
        Me.TSMWard.Size = New System.Drawing.Size(52, 22)
        Me.TSMWard.Text = "&Ward"
        '
        'TSMIChangePatientStatus
        '
        Me.TSMIChangePatientStatus.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIChangePatientStatus.Enabled = False
        Me.TSMIChangePatientStatus.Image = My.Resources.Resources.Rename
        Me.TSMIChangePatientStatus.Name = "TSMIChangePatientStatus"
        Me.TSMIChangePatientStatus.Size = New System.Drawing.Size(303, 22)
        Me.TSMIChangePatientStatus.Text = "Change Patient Status"
        '
        'TSMIRoomTransfer
        '
        Me.TSMIRoomTransfer.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIRoomTransfer.Enabled = False
        Me.TSMIRoomTransfer.Image = My.Resources.Resources.RoomTransfer1
        Me.TSMIRoomTransfer.Name = "TSMIRoomTransfer"
        Me.TSMIRoomTransfer.Size = New System.Drawing.Size(303, 22)
        Me.TSMIRoomTransfer.Text = "Room Transfer"
        '
        'TSMIReceivePatient
        '
        Me.TSMIReceivePatient.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIReceivePatient.Enabled = False
        Me.TSMIReceivePatient.Image = My.Resources.Resources.patient
        Me.TSMIReceivePatient.Name = "TSMIReceivePatient"
        Me.TSMIReceivePatient.Size = New System.Drawing.Size(303, 22)
        Me.TSMIReceivePatient.Text = "Receive Patient"
        '
        'TSMIHoldRoom
        '
        Me.TSMIHoldRoom.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIHoldRoom.Enabled = False
        Me.TSMIHoldRoom.Image = My.Resources.Resources.HoldRoom
        Me.TSMIHoldRoom.Name = "TSMIHoldRoom"
        Me.TSMIHoldRoom.Size = New System.Drawing.Size(303, 22)
        Me.TSMIHoldRoom.Text = "Hold Room"
        '
        'TSMIReleaseRoom
        '
        Me.TSMIReleaseRoom.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIReleaseRoom.Enabled = False
        Me.TSMIReleaseRoom.Image = My.Resources.Resources.ReleaseRoom
        Me.TSMIReleaseRoom.Name = "TSMIReleaseRoom"
        Me.TSMIReleaseRoom.Size = New System.Drawing.Size(303, 22)
        Me.TSMIReleaseRoom.Text = "Release Room"
        '
        'TSMIDischargePatient
        '
        Me.TSMIDischargePatient.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIDischargePatient.Enabled = False
        Me.TSMIDischargePatient.Image = My.Resources.Resources.DischargePatient
        Me.TSMIDischargePatient.Name = "TSMIDischargePatient"
        Me.TSMIDischargePatient.Size = New System.Drawing.Size(303, 22)
        Me.TSMIDischargePatient.Text = "Discharge Patient Entry"
        '
        'TSMIMedicineTemplate
        '
        Me.TSMIMedicineTemplate.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIMedicineTemplate.Enabled = False
        Me.TSMIMedicineTemplate.Image = My.Resources.Resources.order
        Me.TSMIMedicineTemplate.Name = "TSMIMedicineTemplate"
        Me.TSMIMedicineTemplate.Size = New System.Drawing.Size(303, 22)
        Me.TSMIMedicineTemplate.Text = "Design Discharge Medicine Template"
        '
        'TSMIAddMedicine
        '
        Me.TSMIAddMedicine.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIAddMedicine.Enabled = False
        Me.TSMIAddMedicine.Image = My.Resources.Resources.capsule_icon
        Me.TSMIAddMedicine.Name = "TSMIAddMedicine"
        Me.TSMIAddMedicine.Size = New System.Drawing.Size(303, 22)
        Me.TSMIAddMedicine.Text = "Add Medicine"
        '
        'TSMIFallowupPlaceMaster
        '
        Me.TSMIFallowupPlaceMaster.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIFallowupPlaceMaster.Enabled = False
        Me.TSMIFallowupPlaceMaster.Image = My.Resources.Resources.Options
        Me.TSMIFallowupPlaceMaster.Name = "TSMIFallowupPlaceMaster"
        Me.TSMIFallowupPlaceMaster.Size = New System.Drawing.Size(303, 22)
        Me.TSMIFallowupPlaceMaster.Text = "Follow-up Place Master"
        '
        'TSMIWardPanel
        '
        Me.TSMIWardPanel.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIWardPanel.Enabled = False
        Me.TSMIWardPanel.Image = My.Resources.Resources.Gear
        Me.TSMIWardPanel.Name = "TSMIWardPanel"
        Me.TSMIWardPanel.Size = New System.Drawing.Size(303, 22)
        Me.TSMIWardPanel.Text = "Ward Panel"
        '
        'TSMReport
        '
        Me.TSMReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSPatientEnquiry, Me.TSMRegistrationCashReport, Me.TSMRegistrationCashDetail, Me.TSMOperatorwiseOPD, Me.TSMCategorisedOPDReport, Me.TSMIReferralPatientReport, Me.TSMAdmissionReport, Me.TSMWardReport, Me.MRDToolStripMenuItem})
        Me.TSMReport.Name = "TSMReport"
        Me.TSMReport.Size = New System.Drawing.Size(62, 22)
        Me.TSMReport.Text = "&Report"
        '
        'TSPatientEnquiry
        '
        Me.TSPatientEnquiry.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSPatientEnquiry.Image = My.Resources.Resources.Enquiry
        Me.TSPatientEnquiry.Name = "TSPatientEnquiry"
        Me.TSPatientEnquiry.Size = New System.Drawing.Size(225, 22)
        Me.TSPatientEnquiry.Text = "Patient Tracking"
        '
        'TSMRegistrationCashReport
        '
        Me.TSMRegistrationCashReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMRegistrationCashReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMRegistrationCashReport.Name = "TSMRegistrationCashReport"
        Me.TSMRegistrationCashReport.Size = New System.Drawing.Size(225, 22)
        Me.TSMRegistrationCashReport.Text = "OPD Cash Report"
        '
        'TSMRegistrationCashDetail
        '
        Me.TSMRegistrationCashDetail.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMRegistrationCashDetail.Image = My.Resources.Resources.ShowGrid
        Me.TSMRegistrationCashDetail.Name = "TSMRegistrationCashDetail"
        Me.TSMRegistrationCashDetail.Size = New System.Drawing.Size(225, 22)
        Me.TSMRegistrationCashDetail.Text = "OPD Cash Detail"
        '
        'TSMOperatorwiseOPD
        '
        Me.TSMOperatorwiseOPD.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMOperatorwiseOPD.Image = My.Resources.Resources.ShowGrid
        Me.TSMOperatorwiseOPD.Name = "TSMOperatorwiseOPD"
        Me.TSMOperatorwiseOPD.Size = New System.Drawing.Size(225, 22)
        Me.TSMOperatorwiseOPD.Text = "Operatorwise OPD"
        '
        'TSMCategorisedOPDReport
        '
        Me.TSMCategorisedOPDReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMCategorisedOPDReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMCategorisedOPDReport.Name = "TSMCategorisedOPDReport"
        Me.TSMCategorisedOPDReport.Size = New System.Drawing.Size(225, 22)
        Me.TSMCategorisedOPDReport.Text = "Categorised OPD Report"
        '
        'TSMIReferralPatientReport
        '
        Me.TSMIReferralPatientReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIReferralPatientReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMIReferralPatientReport.Name = "TSMIReferralPatientReport"
        Me.TSMIReferralPatientReport.Size = New System.Drawing.Size(225, 22)
        Me.TSMIReferralPatientReport.Text = "Referral Patient Report"
        '
        'TSMAdmissionReport
        '
        Me.TSMAdmissionReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMAdmissionReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.TSMIPaymentModewiseReport, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem6, Me.TSMSubsidyFreeReport, Me.TSMIAdmissionAnalysisReport, Me.ToolStripMenuItem8, Me.TSMAdmittedPatientReport, Me.TSMICorporatewiseCreditReport})
        Me.TSMAdmissionReport.Enabled = False
        Me.TSMAdmissionReport.Name = "TSMAdmissionReport"
        Me.TSMAdmissionReport.Size = New System.Drawing.Size(225, 22)
        Me.TSMAdmissionReport.Text = "Admission Reports ..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Enabled = False
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.ShowGrid
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(299, 22)
        Me.ToolStripMenuItem1.Text = "Billing Cash Report"
        '
        'TSMIPaymentModewiseReport
        '
        Me.TSMIPaymentModewiseReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIPaymentModewiseReport.Enabled = False
        Me.TSMIPaymentModewiseReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMIPaymentModewiseReport.Name = "TSMIPaymentModewiseReport"
        Me.TSMIPaymentModewiseReport.Size = New System.Drawing.Size(299, 22)
        Me.TSMIPaymentModewiseReport.Text = "Payment Mode wise Report"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem2.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Enabled = False
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.ShowGrid
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(299, 22)
        Me.ToolStripMenuItem2.Text = "Billing Detailed Cash Report"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem3.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Enabled = False
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.ShowGrid
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(299, 22)
        Me.ToolStripMenuItem3.Text = "Bill Refund Report"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem4.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Enabled = False
        Me.ToolStripMenuItem4.Image = My.Resources.Resources.ShowGrid
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(299, 22)
        Me.ToolStripMenuItem4.Text = "Bill Cancel Report"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.BackgroundImage = CType(resources.GetObject("ToolStripMenuItem6.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Enabled = False
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.ShowGrid
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(299, 22)
        Me.ToolStripMenuItem6.Text = "Billing/Refund Category wise report"
        '
        'TSMSubsidyFreeReport
        '
        Me.TSMSubsidyFreeReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMSubsidyFreeReport.Enabled = False
        Me.TSMSubsidyFreeReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMSubsidyFreeReport.Name = "TSMSubsidyFreeReport"
        Me.TSMSubsidyFreeReport.Size = New System.Drawing.Size(299, 22)
        Me.TSMSubsidyFreeReport.Text = "Subsidy/Free Report"
        '
        'TSMIAdmissionAnalysisReport
        '
        Me.TSMIAdmissionAnalysisReport.BackgroundImage = CType(resources.GetObject("TSMIAdmissionAnalysisReport.BackgroundImage"), System.Drawing.Image)
        Me.TSMIAdmissionAnalysisReport.Enabled = False
        Me.TSMIAdmissionAnalysisReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMIAdmissionAnalysisReport.Name = "TSMIAdmissionAnalysisReport"
        Me.TSMIAdmissionAnalysisReport.Size = New System.Drawing.Size(299, 22)
        Me.TSMIAdmissionAnalysisReport.Text = "Admission Analysis Report"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.ToolStripMenuItem8.Enabled = False
        Me.ToolStripMenuItem8.Image = My.Resources.Resources.ShowGrid
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(299, 22)
        Me.ToolStripMenuItem8.Text = "Charge Head wise Subsidy Report"
        '
        'TSMAdmittedPatientReport
        '
        Me.TSMAdmittedPatientReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMAdmittedPatientReport.Enabled = False
        Me.TSMAdmittedPatientReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMAdmittedPatientReport.Name = "TSMAdmittedPatientReport"
        Me.TSMAdmittedPatientReport.Size = New System.Drawing.Size(299, 22)
        Me.TSMAdmittedPatientReport.Text = "Admitted Patient Report"
        '
        'TSMICorporatewiseCreditReport
        '
        Me.TSMICorporatewiseCreditReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMICorporatewiseCreditReport.Enabled = False
        Me.TSMICorporatewiseCreditReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMICorporatewiseCreditReport.Name = "TSMICorporatewiseCreditReport"
        Me.TSMICorporatewiseCreditReport.Size = New System.Drawing.Size(299, 22)
        Me.TSMICorporatewiseCreditReport.Text = "Corporate wise credit report"
        '
        'TSMWardReport
        '
        Me.TSMWardReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMWardReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIWardPatientReport, Me.TSMIDischargeReport, Me.TSMRoomStatusReport, Me.TSMIPatientStatusReport})
        Me.TSMWardReport.Name = "TSMWardReport"
        Me.TSMWardReport.Size = New System.Drawing.Size(225, 22)
        Me.TSMWardReport.Text = "Ward Report"
        '
        'TSMIWardPatientReport
        '
        Me.TSMIWardPatientReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIWardPatientReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMIWardPatientReport.Name = "TSMIWardPatientReport"
        Me.TSMIWardPatientReport.Size = New System.Drawing.Size(206, 22)
        Me.TSMIWardPatientReport.Text = "Ward Patient Report"
        '
        'TSMIDischargeReport
        '
        Me.TSMIDischargeReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIDischargeReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMIDischargeReport.Name = "TSMIDischargeReport"
        Me.TSMIDischargeReport.Size = New System.Drawing.Size(206, 22)
        Me.TSMIDischargeReport.Text = "Discharge Report"
        '
        'TSMRoomStatusReport
        '
        Me.TSMRoomStatusReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMRoomStatusReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMRoomStatusReport.Name = "TSMRoomStatusReport"
        Me.TSMRoomStatusReport.Size = New System.Drawing.Size(206, 22)
        Me.TSMRoomStatusReport.Text = "Room Status Report"
        '
        'TSMIPatientStatusReport
        '
        Me.TSMIPatientStatusReport.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMIPatientStatusReport.Image = My.Resources.Resources.ShowGrid
        Me.TSMIPatientStatusReport.Name = "TSMIPatientStatusReport"
        Me.TSMIPatientStatusReport.Size = New System.Drawing.Size(206, 22)
        Me.TSMIPatientStatusReport.Text = "Patient Status Report"
        '
        'TSMMasterSetting
        '
        Me.TSMMasterSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMSMSService, Me.TSMProxySetting})
        Me.TSMMasterSetting.Enabled = False
        Me.TSMMasterSetting.Name = "TSMMasterSetting"
        Me.TSMMasterSetting.Size = New System.Drawing.Size(109, 22)
        Me.TSMMasterSetting.Text = "&Master Setting"
        '
        'TSMSMSService
        '
        Me.TSMSMSService.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMSMSService.Image = My.Resources.Resources.SmsService
        Me.TSMSMSService.Name = "TSMSMSService"
        Me.TSMSMSService.Size = New System.Drawing.Size(227, 22)
        Me.TSMSMSService.Text = "Registration SMS Service"
        '
        'TSMProxySetting
        '
        Me.TSMProxySetting.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMProxySetting.Image = My.Resources.Resources.Setting
        Me.TSMProxySetting.Name = "TSMProxySetting"
        Me.TSMProxySetting.Size = New System.Drawing.Size(227, 22)
        Me.TSMProxySetting.Text = "Proxy Server Setting"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMDefaultSoftwareSetting, Me.TSMUserMaster, Me.TSMMenuAuthoritySetting, Me.TSMDataBaseSetting, Me.TSMBackUp, Me.TSMPrinterSetting})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(52, 22)
        Me.ToolsMenu.Text = "&Tools"
        '
        'TSMDefaultSoftwareSetting
        '
        Me.TSMDefaultSoftwareSetting.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMDefaultSoftwareSetting.Enabled = False
        Me.TSMDefaultSoftwareSetting.Image = My.Resources.Resources.Setting
        Me.TSMDefaultSoftwareSetting.Name = "TSMDefaultSoftwareSetting"
        Me.TSMDefaultSoftwareSetting.Size = New System.Drawing.Size(226, 22)
        Me.TSMDefaultSoftwareSetting.Text = "Default Software Setting"
        '
        'TSMUserMaster
        '
        Me.TSMUserMaster.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMUserMaster.Enabled = False
        Me.TSMUserMaster.Image = My.Resources.Resources.user_group
        Me.TSMUserMaster.Name = "TSMUserMaster"
        Me.TSMUserMaster.Size = New System.Drawing.Size(226, 22)
        Me.TSMUserMaster.Text = "User Account Master"
        '
        'TSMMenuAuthoritySetting
        '
        Me.TSMMenuAuthoritySetting.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMMenuAuthoritySetting.Enabled = False
        Me.TSMMenuAuthoritySetting.Image = My.Resources.Resources.Setting
        Me.TSMMenuAuthoritySetting.Name = "TSMMenuAuthoritySetting"
        Me.TSMMenuAuthoritySetting.Size = New System.Drawing.Size(226, 22)
        Me.TSMMenuAuthoritySetting.Text = "User Authority Setting"
        '
        'TSMDataBaseSetting
        '
        Me.TSMDataBaseSetting.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMDataBaseSetting.Enabled = False
        Me.TSMDataBaseSetting.Image = My.Resources.Resources.database
        Me.TSMDataBaseSetting.Name = "TSMDataBaseSetting"
        Me.TSMDataBaseSetting.Size = New System.Drawing.Size(226, 22)
        Me.TSMDataBaseSetting.Text = "Data Base Setting"
        '
        'TSMBackUp
        '
        Me.TSMBackUp.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMBackUp.Enabled = False
        Me.TSMBackUp.Image = My.Resources.Resources.download_database
        Me.TSMBackUp.Name = "TSMBackUp"
        Me.TSMBackUp.Size = New System.Drawing.Size(226, 22)
        Me.TSMBackUp.Text = "Backup"
        '
        'TSMPrinterSetting
        '
        Me.TSMPrinterSetting.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMPrinterSetting.Image = My.Resources.Resources.Printer
        Me.TSMPrinterSetting.Name = "TSMPrinterSetting"
        Me.TSMPrinterSetting.Size = New System.Drawing.Size(226, 22)
        Me.TSMPrinterSetting.Text = "Printer Setting"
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
        Me.TSMLogin.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMLogin.Image = My.Resources.Resources.SecurityLock
        Me.TSMLogin.Name = "TSMLogin"
        Me.TSMLogin.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.TSMLogin.Size = New System.Drawing.Size(184, 22)
        Me.TSMLogin.Text = "Login"
        '
        'TSMLogout
        '
        Me.TSMLogout.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMLogout.Enabled = False
        Me.TSMLogout.Image = My.Resources.Resources.Logout
        Me.TSMLogout.Name = "TSMLogout"
        Me.TSMLogout.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.TSMLogout.Size = New System.Drawing.Size(184, 22)
        Me.TSMLogout.Text = "Logout"
        '
        'TSMChangePassword
        '
        Me.TSMChangePassword.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.TSMChangePassword.Enabled = False
        Me.TSMChangePassword.Image = My.Resources.Resources.user_group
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
        Me.AboutTSM.BackgroundImage = My.Resources.Resources.MenuHeader
        Me.AboutTSM.Image = My.Resources.Resources.help
        Me.AboutTSM.Name = "AboutTSM"
        Me.AboutTSM.Size = New System.Drawing.Size(129, 22)
        Me.AboutTSM.Text = "&About ..."
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSNewPtsRegistration, Me.ToolStripSeparator3, Me.TSBAdmission, Me.ToolStripSeparator5, Me.TSDischargePatient, Me.ToolStripSeparator7, Me.TSEnquiry, Me.ToolStripSeparator2, Me.TSMenuAuthoritySetting, Me.ToolStripSeparator1, Me.TSDataBaseSetting, Me.ToolStripSeparator4, Me.TSBackup, Me.ToolStripSeparator6, Me.TSLogin, Me.TSExit, Me.TSLogout})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(796, 25)
        Me.ToolStrip.TabIndex = 11
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TSNewPtsRegistration
        '
        Me.TSNewPtsRegistration.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSNewPtsRegistration.Enabled = False
        Me.TSNewPtsRegistration.Image = CType(resources.GetObject("TSNewPtsRegistration.Image"), System.Drawing.Image)
        Me.TSNewPtsRegistration.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSNewPtsRegistration.Name = "TSNewPtsRegistration"
        Me.TSNewPtsRegistration.Size = New System.Drawing.Size(23, 22)
        Me.TSNewPtsRegistration.ToolTipText = "New Pt's Registration"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TSBAdmission
        '
        Me.TSBAdmission.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBAdmission.Enabled = False
        Me.TSBAdmission.Image = My.Resources.Resources.Admission
        Me.TSBAdmission.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBAdmission.Name = "TSBAdmission"
        Me.TSBAdmission.Size = New System.Drawing.Size(23, 22)
        Me.TSBAdmission.ToolTipText = "Admission and Billing"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'TSDischargePatient
        '
        Me.TSDischargePatient.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSDischargePatient.Enabled = False
        Me.TSDischargePatient.Image = My.Resources.Resources.DischargePatient
        Me.TSDischargePatient.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSDischargePatient.Name = "TSDischargePatient"
        Me.TSDischargePatient.Size = New System.Drawing.Size(23, 22)
        Me.TSDischargePatient.Text = "ToolStripButton1"
        Me.TSDischargePatient.ToolTipText = "Discharge Patient"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'TSEnquiry
        '
        Me.TSEnquiry.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSEnquiry.Image = My.Resources.Resources.Enquiry
        Me.TSEnquiry.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSEnquiry.Name = "TSEnquiry"
        Me.TSEnquiry.Size = New System.Drawing.Size(23, 22)
        Me.TSEnquiry.Text = "ToolStripButton1"
        Me.TSEnquiry.ToolTipText = "Patient Tracking"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TSMenuAuthoritySetting
        '
        Me.TSMenuAuthoritySetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMenuAuthoritySetting.Enabled = False
        Me.TSMenuAuthoritySetting.Image = My.Resources.Resources.Setting
        Me.TSMenuAuthoritySetting.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSMenuAuthoritySetting.Name = "TSMenuAuthoritySetting"
        Me.TSMenuAuthoritySetting.Size = New System.Drawing.Size(23, 22)
        Me.TSMenuAuthoritySetting.ToolTipText = "User Authority Setting"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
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
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'MRDToolStripMenuItem
        '
        Me.MRDToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OperatorWiseSurgicalFollowupToolStripMenuItem})
        Me.MRDToolStripMenuItem.Name = "MRDToolStripMenuItem"
        Me.MRDToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.MRDToolStripMenuItem.Text = "Medical Record"
        '
        'OperatorWiseSurgicalFollowupToolStripMenuItem
        '
        Me.OperatorWiseSurgicalFollowupToolStripMenuItem.Name = "OperatorWiseSurgicalFollowupToolStripMenuItem"
        Me.OperatorWiseSurgicalFollowupToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.OperatorWiseSurgicalFollowupToolStripMenuItem.Text = "Operator Wise Surgical Followup"
        '
        'MDIEHMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(796, 562)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIEHMS"
        Me.Text = "Eye Hospital Management System"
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
    Friend WithEvents TSMMasterSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMNewPtsReg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDefaultSoftwareSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLogout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSUserName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSMMenuAuthoritySetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSCollectionLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSCollection As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSDateTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSMDataBaseSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMRegistrationCashReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMCategorisedOPDReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMUpdatePtsRegistration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMBackUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TSNewPtsRegistration As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMenuAuthoritySetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSDataBaseSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBackup As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSLogin As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMIAdmission As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSINewAdmission As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSIAdmissionOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBAdmission As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMSIRefund As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSICancelBill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMCashDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMAdmissionReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIAdmissionAnalysisReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMChargeList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMChargeDescription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMReprint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSMSService As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMProxySetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSLogout As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMAdmittedPatientReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSEnquiry As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMUserMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSPatientEnquiry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMRegistrationCashDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMSubsidyFreeReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMWard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIChangePatientStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIRoomTransfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIReceivePatient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIReleaseRoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMWardReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIWardPatientReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIHoldRoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIDischargeReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIWardPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMRoomStatusReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIPatientStatusReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSSLblWorking As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSMPrinterSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIDischargePatient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSDischargePatient As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIMedicineTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIAddMedicine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIFallowupPlaceMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TSMOperatorwiseOPD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIReferralPatientReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMICorporatewiseCreditReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIPaymentModewiseReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmMedicalRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmMREntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsmFUPEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MRDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OperatorWiseSurgicalFollowupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
