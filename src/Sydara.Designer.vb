Partial Class Sydara : Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sydara))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Timer1 = New System.Timers.Timer
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Btn_Register = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.BtnRegister_Donation = New System.Windows.Forms.Button
        Me.Btn_Donation = New System.Windows.Forms.Button
        Me.Btn_Cancel = New System.Windows.Forms.Button
        Me.BtnMsgStatus = New System.Windows.Forms.Button
        Me.BtnReprint = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.LblHideGrid = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.BtnAddBankName = New System.Windows.Forms.Button
        Me.BtnRePrintOk = New System.Windows.Forms.Button
        Me.BtnReprintClose = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.GpbReceiptNoDetails = New System.Windows.Forms.GroupBox
        Me.DGVReceiptNoDetails = New System.Windows.Forms.DataGridView
        Me.Label2 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Txt_FName = New System.Windows.Forms.ComboBox
        Me.TxtPanCardNo = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Txt_FaxNo1 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Txt_Email1 = New System.Windows.Forms.TextBox
        Me.Txt_MobNo2 = New System.Windows.Forms.TextBox
        Me.Txt_MobNo1 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.GrpSadhuBhojan = New System.Windows.Forms.GroupBox
        Me.DtpBhojanDate = New System.Windows.Forms.DateTimePicker
        Me.Label57 = New System.Windows.Forms.Label
        Me.RdbNo = New System.Windows.Forms.RadioButton
        Me.RdbYes = New System.Windows.Forms.RadioButton
        Me.Label34 = New System.Windows.Forms.Label
        Me.MS_DOB = New System.Windows.Forms.MaskedTextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Txt_Age = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Lbl_Photo = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Cmb_Sex = New System.Windows.Forms.ComboBox
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Cmb_NOK = New System.Windows.Forms.ComboBox
        Me.Cmb_Title = New System.Windows.Forms.ComboBox
        Me.Txt_NOK = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.TxtAddRecieptNo = New System.Windows.Forms.MaskedTextBox
        Me.Txt_Address2 = New System.Windows.Forms.TextBox
        Me.Lbl_Country = New System.Windows.Forms.Label
        Me.Lbl_State = New System.Windows.Forms.Label
        Me.Txt_PinCode = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Cmb_District = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Txt_Taluk = New System.Windows.Forms.TextBox
        Me.Txt_VP = New System.Windows.Forms.TextBox
        Me.Txt_PhoneNo2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TxtOfficialAddress = New System.Windows.Forms.TextBox
        Me.Txt_FaxNo2 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Txt_Email2 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Txt_PhoneNo1 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CmbFamilyGroup = New System.Windows.Forms.ComboBox
        Me.Cmb_Group = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Cmb_Profession = New System.Windows.Forms.ComboBox
        Me.Cmb_Qualification = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GrbReprint = New System.Windows.Forms.GroupBox
        Me.TxtReceiptNoReprint = New System.Windows.Forms.MaskedTextBox
        Me.DtpDonationYearReprint = New System.Windows.Forms.DateTimePicker
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.TxtContactPersonName = New System.Windows.Forms.TextBox
        Me.TxtContactPersonEmailID = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TxtContactPersonCellNo = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TxtContactPersonOfficeNo = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.GrpCheckInfo = New System.Windows.Forms.GroupBox
        Me.ChkTransferDate = New System.Windows.Forms.CheckBox
        Me.CmbBankName = New System.Windows.Forms.ComboBox
        Me.DTPCheckDate = New System.Windows.Forms.DateTimePicker
        Me.TxtDraftCheckNo = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.LblViaDate = New System.Windows.Forms.Label
        Me.LblViaNo = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GrbMobileMessage = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.TxtTransactionID = New System.Windows.Forms.TextBox
        Me.TxtStatus = New System.Windows.Forms.TextBox
        Me.BtnStatus = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LblMobileMessage = New System.Windows.Forms.Label
        Me.TxtAproxAmount2 = New System.Windows.Forms.TextBox
        Me.TxtOtherProjectInformation = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.LblSpecificProjectName = New System.Windows.Forms.Label
        Me.TxtSpecificProject = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TxtRequiredReceiptName = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.DTPImportantDateForDanation = New System.Windows.Forms.DateTimePicker
        Me.CmbImportantDateForDonation = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.CmbVia = New System.Windows.Forms.ComboBox
        Me.TxtRemark = New System.Windows.Forms.TextBox
        Me.TxtRecieptNo = New System.Windows.Forms.MaskedTextBox
        Me.CmbDonationCentre = New System.Windows.Forms.ComboBox
        Me.DTP_DonDate = New System.Windows.Forms.DateTimePicker
        Me.TxtAmount = New System.Windows.Forms.TextBox
        Me.CmbDonateFor = New System.Windows.Forms.ComboBox
        Me.CmbDonationHead = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.LBL_ID = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ChkSameAsAbove = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RDBSpecificProjectNo = New System.Windows.Forms.RadioButton
        Me.RDBSpecificProjectYes = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RdbCSR = New System.Windows.Forms.RadioButton
        Me.RdbCorporate = New System.Windows.Forms.RadioButton
        Me.RdbIndividual = New System.Windows.Forms.RadioButton
        Me.Label53 = New System.Windows.Forms.Label
        Me.TxtAproxAmount1 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LblSMSService = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button11 = New System.Windows.Forms.Button
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GpbReceiptNoDetails.SuspendLayout()
        CType(Me.DGVReceiptNoDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GrpSadhuBhojan.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GrbReprint.SuspendLayout()
        Me.GrpCheckInfo.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GrbMobileMessage.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.SynchronizingObject = Me
        '
        'Button14
        '
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.Location = New System.Drawing.Point(46, 39)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(38, 25)
        Me.Button14.TabIndex = 2
        Me.Button14.Text = "X"
        Me.ToolTip1.SetToolTip(Me.Button14, "Close Window")
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(516, 176)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(36, 25)
        Me.Button12.TabIndex = 43
        Me.Button12.TabStop = False
        Me.Button12.Text = "..."
        Me.ToolTip1.SetToolTip(Me.Button12, "Recall Address By RecieptNo.")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(860, 9)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(54, 30)
        Me.Button8.TabIndex = 38
        Me.Button8.Text = "E&xit"
        Me.ToolTip1.SetToolTip(Me.Button8, "Close")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Btn_Register
        '
        Me.Btn_Register.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Register.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Register.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Register.ForeColor = System.Drawing.Color.Black
        Me.Btn_Register.Location = New System.Drawing.Point(187, 9)
        Me.Btn_Register.Name = "Btn_Register"
        Me.Btn_Register.Size = New System.Drawing.Size(88, 30)
        Me.Btn_Register.TabIndex = 31
        Me.Btn_Register.Text = "&Register"
        Me.ToolTip1.SetToolTip(Me.Btn_Register, "Register New Person")
        Me.Btn_Register.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(566, 9)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 30)
        Me.Button6.TabIndex = 35
        Me.Button6.Text = "Cance&l"
        Me.ToolTip1.SetToolTip(Me.Button6, "Cancel Record")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(492, 9)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 30)
        Me.Button3.TabIndex = 34
        Me.Button3.Text = "&Modify"
        Me.ToolTip1.SetToolTip(Me.Button3, "Modify Record")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(640, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(54, 30)
        Me.Button5.TabIndex = 36
        Me.Button5.Text = "&View"
        Me.ToolTip1.SetToolTip(Me.Button5, "View of Record")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'BtnRegister_Donation
        '
        Me.BtnRegister_Donation.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRegister_Donation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnRegister_Donation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRegister_Donation.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegister_Donation.ForeColor = System.Drawing.Color.Black
        Me.BtnRegister_Donation.Location = New System.Drawing.Point(274, 9)
        Me.BtnRegister_Donation.Name = "BtnRegister_Donation"
        Me.BtnRegister_Donation.Size = New System.Drawing.Size(127, 30)
        Me.BtnRegister_Donation.TabIndex = 32
        Me.BtnRegister_Donation.Text = "Reg+&Donation"
        Me.ToolTip1.SetToolTip(Me.BtnRegister_Donation, "Add in Address Book And Donation")
        Me.BtnRegister_Donation.UseVisualStyleBackColor = True
        '
        'Btn_Donation
        '
        Me.Btn_Donation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Donation.Enabled = False
        Me.Btn_Donation.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Donation.ForeColor = System.Drawing.Color.Black
        Me.Btn_Donation.Location = New System.Drawing.Point(400, 9)
        Me.Btn_Donation.Name = "Btn_Donation"
        Me.Btn_Donation.Size = New System.Drawing.Size(93, 30)
        Me.Btn_Donation.TabIndex = 33
        Me.Btn_Donation.Text = "&Donation"
        Me.ToolTip1.SetToolTip(Me.Btn_Donation, "Save Donation")
        Me.Btn_Donation.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Cancel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Btn_Cancel.Location = New System.Drawing.Point(798, 9)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(63, 30)
        Me.Btn_Cancel.TabIndex = 37
        Me.Btn_Cancel.Text = "&Clear"
        Me.ToolTip1.SetToolTip(Me.Btn_Cancel, "Clear")
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'BtnMsgStatus
        '
        Me.BtnMsgStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnMsgStatus.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMsgStatus.ForeColor = System.Drawing.Color.Black
        Me.BtnMsgStatus.Location = New System.Drawing.Point(693, 9)
        Me.BtnMsgStatus.Name = "BtnMsgStatus"
        Me.BtnMsgStatus.Size = New System.Drawing.Size(106, 30)
        Me.BtnMsgStatus.TabIndex = 37
        Me.BtnMsgStatus.Text = "Msg &Status"
        Me.ToolTip1.SetToolTip(Me.BtnMsgStatus, "Clear")
        Me.BtnMsgStatus.UseVisualStyleBackColor = True
        '
        'BtnReprint
        '
        Me.BtnReprint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnReprint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnReprint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReprint.ForeColor = System.Drawing.Color.Black
        Me.BtnReprint.Location = New System.Drawing.Point(31, 9)
        Me.BtnReprint.Name = "BtnReprint"
        Me.BtnReprint.Size = New System.Drawing.Size(79, 30)
        Me.BtnReprint.TabIndex = 42
        Me.BtnReprint.Text = "Reprint"
        Me.ToolTip1.SetToolTip(Me.BtnReprint, "Register New Person")
        Me.BtnReprint.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPrint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.Location = New System.Drawing.Point(109, 9)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(79, 30)
        Me.BtnPrint.TabIndex = 43
        Me.BtnPrint.Text = "&Print"
        Me.ToolTip1.SetToolTip(Me.BtnPrint, "Register New Person")
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'LblHideGrid
        '
        Me.LblHideGrid.Image = My.Resources.Resources.Delete
        Me.LblHideGrid.Location = New System.Drawing.Point(534, 1)
        Me.LblHideGrid.Name = "LblHideGrid"
        Me.LblHideGrid.Size = New System.Drawing.Size(24, 15)
        Me.LblHideGrid.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.LblHideGrid, "Click for hide details")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Attachment
        Me.PictureBox2.Location = New System.Drawing.Point(582, 122)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(41, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 68
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Attach Photo")
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.Pre
        Me.Button7.Location = New System.Drawing.Point(516, 152)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(36, 25)
        Me.Button7.TabIndex = 42
        Me.Button7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button7, "Recall Address")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Image = My.Resources.Resources.Pre
        Me.Button13.Location = New System.Drawing.Point(2, 39)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(38, 25)
        Me.Button13.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button13, "Recall Address")
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Image = My.Resources.Resources.plus
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(50, 109)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(36, 28)
        Me.Button4.TabIndex = 500
        Me.Button4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button4, "Add District")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'BtnAddBankName
        '
        Me.BtnAddBankName.BackgroundImage = My.Resources.Resources.plus
        Me.BtnAddBankName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnAddBankName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddBankName.Location = New System.Drawing.Point(283, 59)
        Me.BtnAddBankName.Name = "BtnAddBankName"
        Me.BtnAddBankName.Size = New System.Drawing.Size(25, 25)
        Me.BtnAddBankName.TabIndex = 6
        Me.BtnAddBankName.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BtnAddBankName, "Add Bank Name")
        Me.BtnAddBankName.UseVisualStyleBackColor = True
        '
        'BtnRePrintOk
        '
        Me.BtnRePrintOk.Location = New System.Drawing.Point(190, 7)
        Me.BtnRePrintOk.Name = "BtnRePrintOk"
        Me.BtnRePrintOk.Size = New System.Drawing.Size(47, 25)
        Me.BtnRePrintOk.TabIndex = 4
        Me.BtnRePrintOk.Text = "Print"
        Me.ToolTip1.SetToolTip(Me.BtnRePrintOk, "Reprint")
        Me.BtnRePrintOk.UseVisualStyleBackColor = True
        '
        'BtnReprintClose
        '
        Me.BtnReprintClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReprintClose.Location = New System.Drawing.Point(190, 30)
        Me.BtnReprintClose.Name = "BtnReprintClose"
        Me.BtnReprintClose.Size = New System.Drawing.Size(47, 25)
        Me.BtnReprintClose.TabIndex = 5
        Me.BtnReprintClose.Text = "X"
        Me.ToolTip1.SetToolTip(Me.BtnReprintClose, "Hide")
        Me.BtnReprintClose.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Lime
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(1008, 673)
        Me.Button1.TabIndex = 2
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GpbReceiptNoDetails)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox6)
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Size = New System.Drawing.Size(1008, 673)
        Me.SplitContainer1.SplitterDistance = 622
        Me.SplitContainer1.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(13, -5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "***"
        '
        'GpbReceiptNoDetails
        '
        Me.GpbReceiptNoDetails.Controls.Add(Me.LblHideGrid)
        Me.GpbReceiptNoDetails.Controls.Add(Me.DGVReceiptNoDetails)
        Me.GpbReceiptNoDetails.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpbReceiptNoDetails.Location = New System.Drawing.Point(0, 258)
        Me.GpbReceiptNoDetails.Name = "GpbReceiptNoDetails"
        Me.GpbReceiptNoDetails.Size = New System.Drawing.Size(558, 194)
        Me.GpbReceiptNoDetails.TabIndex = 44
        Me.GpbReceiptNoDetails.TabStop = False
        Me.GpbReceiptNoDetails.Text = "Details:"
        Me.GpbReceiptNoDetails.Visible = False
        '
        'DGVReceiptNoDetails
        '
        Me.DGVReceiptNoDetails.AllowUserToAddRows = False
        Me.DGVReceiptNoDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVReceiptNoDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVReceiptNoDetails.Location = New System.Drawing.Point(3, 19)
        Me.DGVReceiptNoDetails.Name = "DGVReceiptNoDetails"
        Me.DGVReceiptNoDetails.ReadOnly = True
        Me.DGVReceiptNoDetails.RowTemplate.Height = 18
        Me.DGVReceiptNoDetails.Size = New System.Drawing.Size(552, 172)
        Me.DGVReceiptNoDetails.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(414, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "DONATION SYSTEM"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(0, 18)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.Size = New System.Drawing.Size(1006, 45)
        Me.DataGridView1.TabIndex = 45
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_FName)
        Me.GroupBox1.Controls.Add(Me.TxtPanCardNo)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Txt_FaxNo1)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Txt_Email1)
        Me.GroupBox1.Controls.Add(Me.Txt_MobNo2)
        Me.GroupBox1.Controls.Add(Me.Txt_MobNo1)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.GrpSadhuBhojan)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.MS_DOB)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Txt_Age)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Lbl_Photo)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Cmb_Sex)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Cmb_NOK)
        Me.GroupBox1.Controls.Add(Me.Cmb_Title)
        Me.GroupBox1.Controls.Add(Me.Txt_NOK)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.GrpCheckInfo)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.LblSMSService)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(999, 529)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Donar Detail :"
        '
        'Txt_FName
        '
        Me.Txt_FName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.Txt_FName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FName.FormattingEnabled = True
        Me.Txt_FName.Location = New System.Drawing.Point(151, 27)
        Me.Txt_FName.MaxLength = 100
        Me.Txt_FName.Name = "Txt_FName"
        Me.Txt_FName.Size = New System.Drawing.Size(286, 23)
        Me.Txt_FName.TabIndex = 1
        '
        'TxtPanCardNo
        '
        Me.TxtPanCardNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPanCardNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPanCardNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPanCardNo.Location = New System.Drawing.Point(93, 122)
        Me.TxtPanCardNo.MaxLength = 10
        Me.TxtPanCardNo.Name = "TxtPanCardNo"
        Me.TxtPanCardNo.Size = New System.Drawing.Size(183, 23)
        Me.TxtPanCardNo.TabIndex = 11
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(293, 97)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 19)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "e-mail ID:"
        '
        'Txt_FaxNo1
        '
        Me.Txt_FaxNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_FaxNo1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FaxNo1.Location = New System.Drawing.Point(368, 122)
        Me.Txt_FaxNo1.MaxLength = 15
        Me.Txt_FaxNo1.Name = "Txt_FaxNo1"
        Me.Txt_FaxNo1.Size = New System.Drawing.Size(183, 23)
        Me.Txt_FaxNo1.TabIndex = 12
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(302, 122)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 19)
        Me.Label24.TabIndex = 65
        Me.Label24.Text = "fax No. :"
        '
        'Txt_Email1
        '
        Me.Txt_Email1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Email1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Email1.Location = New System.Drawing.Point(368, 98)
        Me.Txt_Email1.MaxLength = 50
        Me.Txt_Email1.Name = "Txt_Email1"
        Me.Txt_Email1.Size = New System.Drawing.Size(183, 23)
        Me.Txt_Email1.TabIndex = 10
        '
        'Txt_MobNo2
        '
        Me.Txt_MobNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_MobNo2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_MobNo2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MobNo2.Location = New System.Drawing.Point(93, 98)
        Me.Txt_MobNo2.MaxLength = 10
        Me.Txt_MobNo2.Name = "Txt_MobNo2"
        Me.Txt_MobNo2.Size = New System.Drawing.Size(183, 23)
        Me.Txt_MobNo2.TabIndex = 9
        '
        'Txt_MobNo1
        '
        Me.Txt_MobNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_MobNo1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_MobNo1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MobNo1.Location = New System.Drawing.Point(368, 74)
        Me.Txt_MobNo1.MaxLength = 10
        Me.Txt_MobNo1.Name = "Txt_MobNo1"
        Me.Txt_MobNo1.Size = New System.Drawing.Size(183, 23)
        Me.Txt_MobNo1.TabIndex = 8
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(284, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 19)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "Cell No.(1):"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(14, 101)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(82, 19)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "Cell No.(2):"
        '
        'GrpSadhuBhojan
        '
        Me.GrpSadhuBhojan.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GrpSadhuBhojan.Controls.Add(Me.DtpBhojanDate)
        Me.GrpSadhuBhojan.Controls.Add(Me.Label57)
        Me.GrpSadhuBhojan.Controls.Add(Me.RdbNo)
        Me.GrpSadhuBhojan.Controls.Add(Me.RdbYes)
        Me.GrpSadhuBhojan.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSadhuBhojan.Location = New System.Drawing.Point(658, 27)
        Me.GrpSadhuBhojan.Name = "GrpSadhuBhojan"
        Me.GrpSadhuBhojan.Size = New System.Drawing.Size(337, 33)
        Me.GrpSadhuBhojan.TabIndex = 57
        Me.GrpSadhuBhojan.TabStop = False
        Me.GrpSadhuBhojan.Text = "Sadhu Bhojan ?"
        '
        'DtpBhojanDate
        '
        Me.DtpBhojanDate.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpBhojanDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpBhojanDate.Location = New System.Drawing.Point(158, 8)
        Me.DtpBhojanDate.Name = "DtpBhojanDate"
        Me.DtpBhojanDate.Size = New System.Drawing.Size(103, 23)
        Me.DtpBhojanDate.TabIndex = 32
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(117, 13)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(34, 13)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "Date:"
        '
        'RdbNo
        '
        Me.RdbNo.AutoSize = True
        Me.RdbNo.Checked = True
        Me.RdbNo.Location = New System.Drawing.Point(50, 11)
        Me.RdbNo.Name = "RdbNo"
        Me.RdbNo.Size = New System.Drawing.Size(40, 17)
        Me.RdbNo.TabIndex = 1
        Me.RdbNo.TabStop = True
        Me.RdbNo.Text = "No"
        Me.RdbNo.UseVisualStyleBackColor = True
        '
        'RdbYes
        '
        Me.RdbYes.AutoSize = True
        Me.RdbYes.Location = New System.Drawing.Point(8, 11)
        Me.RdbYes.Name = "RdbYes"
        Me.RdbYes.Size = New System.Drawing.Size(40, 17)
        Me.RdbYes.TabIndex = 31
        Me.RdbYes.Text = "Yes"
        Me.RdbYes.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(22, 121)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(73, 19)
        Me.Label34.TabIndex = 30
        Me.Label34.Text = "PAN  No. :"
        '
        'MS_DOB
        '
        Me.MS_DOB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MS_DOB.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MS_DOB.Location = New System.Drawing.Point(471, 50)
        Me.MS_DOB.Mask = "00/00/0000"
        Me.MS_DOB.Name = "MS_DOB"
        Me.MS_DOB.Size = New System.Drawing.Size(80, 23)
        Me.MS_DOB.TabIndex = 5
        Me.MS_DOB.ValidatingType = GetType(Date)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(169, 74)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(38, 19)
        Me.Label40.TabIndex = 30
        Me.Label40.Text = "Age:"
        '
        'Txt_Age
        '
        Me.Txt_Age.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Age.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Age.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Age.Location = New System.Drawing.Point(210, 74)
        Me.Txt_Age.MaxLength = 3
        Me.Txt_Age.Name = "Txt_Age"
        Me.Txt_Age.Size = New System.Drawing.Size(66, 23)
        Me.Txt_Age.TabIndex = 7
        Me.Txt_Age.Text = "0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(98, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 15)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "(Title)"
        '
        'Lbl_Photo
        '
        Me.Lbl_Photo.AutoSize = True
        Me.Lbl_Photo.BackColor = System.Drawing.Color.White
        Me.Lbl_Photo.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Photo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lbl_Photo.Location = New System.Drawing.Point(571, 61)
        Me.Lbl_Photo.Name = "Lbl_Photo"
        Me.Lbl_Photo.Size = New System.Drawing.Size(59, 22)
        Me.Lbl_Photo.TabIndex = 38
        Me.Lbl_Photo.Text = "(Photo)"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(553, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(99, 94)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(242, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 15)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "(Full Name)"
        '
        'Cmb_Sex
        '
        Me.Cmb_Sex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Sex.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Sex.FormattingEnabled = True
        Me.Cmb_Sex.Items.AddRange(New Object() {"M", "F"})
        Me.Cmb_Sex.Location = New System.Drawing.Point(93, 74)
        Me.Cmb_Sex.Name = "Cmb_Sex"
        Me.Cmb_Sex.Size = New System.Drawing.Size(58, 23)
        Me.Cmb_Sex.TabIndex = 6
        '
        'DTP1
        '
        Me.DTP1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(438, 27)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(113, 23)
        Me.DTP1.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(56, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 19)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Sex :"
        '
        'Cmb_NOK
        '
        Me.Cmb_NOK.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cmb_NOK.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cmb_NOK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_NOK.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_NOK.FormattingEnabled = True
        Me.Cmb_NOK.Location = New System.Drawing.Point(93, 50)
        Me.Cmb_NOK.Name = "Cmb_NOK"
        Me.Cmb_NOK.Size = New System.Drawing.Size(58, 23)
        Me.Cmb_NOK.Sorted = True
        Me.Cmb_NOK.TabIndex = 3
        '
        'Cmb_Title
        '
        Me.Cmb_Title.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cmb_Title.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cmb_Title.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Title.DropDownWidth = 100
        Me.Cmb_Title.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Title.FormattingEnabled = True
        Me.Cmb_Title.Location = New System.Drawing.Point(93, 27)
        Me.Cmb_Title.Name = "Cmb_Title"
        Me.Cmb_Title.Size = New System.Drawing.Size(58, 23)
        Me.Cmb_Title.Sorted = True
        Me.Cmb_Title.TabIndex = 0
        '
        'Txt_NOK
        '
        Me.Txt_NOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_NOK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_NOK.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NOK.Location = New System.Drawing.Point(151, 50)
        Me.Txt_NOK.MaxLength = 50
        Me.Txt_NOK.Name = "Txt_NOK"
        Me.Txt_NOK.Size = New System.Drawing.Size(286, 23)
        Me.Txt_NOK.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(433, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 19)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "DOB:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 19)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Next Of Kin:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Txt_Address2)
        Me.GroupBox2.Controls.Add(Me.Lbl_Country)
        Me.GroupBox2.Controls.Add(Me.Lbl_State)
        Me.GroupBox2.Controls.Add(Me.Txt_PinCode)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Cmb_District)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Txt_Taluk)
        Me.GroupBox2.Controls.Add(Me.Txt_VP)
        Me.GroupBox2.Controls.Add(Me.Txt_PhoneNo2)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(549, 177)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Residential Detail:"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.LightSalmon
        Me.GroupBox8.Controls.Add(Me.TxtAddRecieptNo)
        Me.GroupBox8.Controls.Add(Me.Button14)
        Me.GroupBox8.Controls.Add(Me.Button13)
        Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(399, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(112, 67)
        Me.GroupBox8.TabIndex = 44
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Enter Reciept No."
        Me.GroupBox8.Visible = False
        '
        'TxtAddRecieptNo
        '
        Me.TxtAddRecieptNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAddRecieptNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddRecieptNo.Location = New System.Drawing.Point(2, 15)
        Me.TxtAddRecieptNo.Mask = "000000000000000"
        Me.TxtAddRecieptNo.Name = "TxtAddRecieptNo"
        Me.TxtAddRecieptNo.Size = New System.Drawing.Size(96, 23)
        Me.TxtAddRecieptNo.TabIndex = 0
        '
        'Txt_Address2
        '
        Me.Txt_Address2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Address2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Address2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Address2.Location = New System.Drawing.Point(89, 63)
        Me.Txt_Address2.MaxLength = 100
        Me.Txt_Address2.Name = "Txt_Address2"
        Me.Txt_Address2.Size = New System.Drawing.Size(458, 23)
        Me.Txt_Address2.TabIndex = 15
        '
        'Lbl_Country
        '
        Me.Lbl_Country.AutoSize = True
        Me.Lbl_Country.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_Country.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Country.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Country.Location = New System.Drawing.Point(362, 108)
        Me.Lbl_Country.Name = "Lbl_Country"
        Me.Lbl_Country.Size = New System.Drawing.Size(0, 15)
        Me.Lbl_Country.TabIndex = 27
        '
        'Lbl_State
        '
        Me.Lbl_State.AutoSize = True
        Me.Lbl_State.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_State.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_State.ForeColor = System.Drawing.Color.Black
        Me.Lbl_State.Location = New System.Drawing.Point(362, 88)
        Me.Lbl_State.Name = "Lbl_State"
        Me.Lbl_State.Size = New System.Drawing.Size(0, 15)
        Me.Lbl_State.TabIndex = 26
        '
        'Txt_PinCode
        '
        Me.Txt_PinCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_PinCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_PinCode.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PinCode.Location = New System.Drawing.Point(365, 127)
        Me.Txt_PinCode.MaxLength = 6
        Me.Txt_PinCode.Name = "Txt_PinCode"
        Me.Txt_PinCode.Size = New System.Drawing.Size(180, 23)
        Me.Txt_PinCode.TabIndex = 17
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(291, 129)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 19)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Pin Code:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(298, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 19)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Country:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(315, 85)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 19)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "State:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(278, 151)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 19)
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "Phone No. :"
        '
        'Cmb_District
        '
        Me.Cmb_District.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.Cmb_District.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_District.FormattingEnabled = True
        Me.Cmb_District.Location = New System.Drawing.Point(89, 88)
        Me.Cmb_District.Name = "Cmb_District"
        Me.Cmb_District.Size = New System.Drawing.Size(183, 92)
        Me.Cmb_District.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(30, 86)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 19)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "District:"
        '
        'Txt_Taluk
        '
        Me.Txt_Taluk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Taluk.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Taluk.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Taluk.Location = New System.Drawing.Point(89, 39)
        Me.Txt_Taluk.MaxLength = 100
        Me.Txt_Taluk.Name = "Txt_Taluk"
        Me.Txt_Taluk.Size = New System.Drawing.Size(423, 23)
        Me.Txt_Taluk.TabIndex = 14
        '
        'Txt_VP
        '
        Me.Txt_VP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_VP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_VP.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VP.Location = New System.Drawing.Point(89, 15)
        Me.Txt_VP.MaxLength = 100
        Me.Txt_VP.Name = "Txt_VP"
        Me.Txt_VP.Size = New System.Drawing.Size(423, 23)
        Me.Txt_VP.TabIndex = 12
        '
        'Txt_PhoneNo2
        '
        Me.Txt_PhoneNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_PhoneNo2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_PhoneNo2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PhoneNo2.Location = New System.Drawing.Point(365, 151)
        Me.Txt_PhoneNo2.MaxLength = 15
        Me.Txt_PhoneNo2.Name = "Txt_PhoneNo2"
        Me.Txt_PhoneNo2.Size = New System.Drawing.Size(180, 23)
        Me.Txt_PhoneNo2.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(16, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 19)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Address1:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(17, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 19)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Address2:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(13, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 19)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Address 3:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtOfficialAddress)
        Me.GroupBox3.Controls.Add(Me.Txt_FaxNo2)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Txt_Email2)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Txt_PhoneNo1)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(4, 311)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(549, 92)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Official Detail:"
        '
        'TxtOfficialAddress
        '
        Me.TxtOfficialAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOfficialAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOfficialAddress.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOfficialAddress.Location = New System.Drawing.Point(89, 18)
        Me.TxtOfficialAddress.MaxLength = 100
        Me.TxtOfficialAddress.Name = "TxtOfficialAddress"
        Me.TxtOfficialAddress.Size = New System.Drawing.Size(458, 23)
        Me.TxtOfficialAddress.TabIndex = 19
        '
        'Txt_FaxNo2
        '
        Me.Txt_FaxNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_FaxNo2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FaxNo2.Location = New System.Drawing.Point(366, 42)
        Me.Txt_FaxNo2.MaxLength = 15
        Me.Txt_FaxNo2.Name = "Txt_FaxNo2"
        Me.Txt_FaxNo2.Size = New System.Drawing.Size(181, 23)
        Me.Txt_FaxNo2.TabIndex = 21
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(298, 43)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(63, 19)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "fax No. :"
        '
        'Txt_Email2
        '
        Me.Txt_Email2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Email2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Email2.Location = New System.Drawing.Point(89, 66)
        Me.Txt_Email2.MaxLength = 50
        Me.Txt_Email2.Name = "Txt_Email2"
        Me.Txt_Email2.Size = New System.Drawing.Size(183, 23)
        Me.Txt_Email2.TabIndex = 22
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(18, 67)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 19)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "e-mail ID:"
        '
        'Txt_PhoneNo1
        '
        Me.Txt_PhoneNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_PhoneNo1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_PhoneNo1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PhoneNo1.Location = New System.Drawing.Point(89, 42)
        Me.Txt_PhoneNo1.MaxLength = 15
        Me.Txt_PhoneNo1.Name = "Txt_PhoneNo1"
        Me.Txt_PhoneNo1.Size = New System.Drawing.Size(183, 23)
        Me.Txt_PhoneNo1.TabIndex = 20
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(6, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 19)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Phone No. :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(24, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 19)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "Address:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CmbFamilyGroup)
        Me.GroupBox4.Controls.Add(Me.Cmb_Group)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Cmb_Profession)
        Me.GroupBox4.Controls.Add(Me.Cmb_Qualification)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(4, 399)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(549, 62)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Professional Detail:"
        '
        'CmbFamilyGroup
        '
        Me.CmbFamilyGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbFamilyGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFamilyGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFamilyGroup.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFamilyGroup.FormattingEnabled = True
        Me.CmbFamilyGroup.Location = New System.Drawing.Point(365, 37)
        Me.CmbFamilyGroup.Name = "CmbFamilyGroup"
        Me.CmbFamilyGroup.Size = New System.Drawing.Size(181, 23)
        Me.CmbFamilyGroup.Sorted = True
        Me.CmbFamilyGroup.TabIndex = 26
        '
        'Cmb_Group
        '
        Me.Cmb_Group.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cmb_Group.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cmb_Group.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Group.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Group.FormattingEnabled = True
        Me.Cmb_Group.Location = New System.Drawing.Point(89, 37)
        Me.Cmb_Group.Name = "Cmb_Group"
        Me.Cmb_Group.Size = New System.Drawing.Size(183, 23)
        Me.Cmb_Group.Sorted = True
        Me.Cmb_Group.TabIndex = 25
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(40, 37)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(52, 19)
        Me.Label32.TabIndex = 29
        Me.Label32.Text = "Group:"
        '
        'Cmb_Profession
        '
        Me.Cmb_Profession.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cmb_Profession.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cmb_Profession.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Profession.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Profession.FormattingEnabled = True
        Me.Cmb_Profession.Location = New System.Drawing.Point(365, 13)
        Me.Cmb_Profession.Name = "Cmb_Profession"
        Me.Cmb_Profession.Size = New System.Drawing.Size(181, 23)
        Me.Cmb_Profession.Sorted = True
        Me.Cmb_Profession.TabIndex = 24
        '
        'Cmb_Qualification
        '
        Me.Cmb_Qualification.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cmb_Qualification.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cmb_Qualification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Qualification.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Qualification.FormattingEnabled = True
        Me.Cmb_Qualification.Location = New System.Drawing.Point(89, 13)
        Me.Cmb_Qualification.Name = "Cmb_Qualification"
        Me.Cmb_Qualification.Size = New System.Drawing.Size(183, 23)
        Me.Cmb_Qualification.Sorted = True
        Me.Cmb_Qualification.TabIndex = 23
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(283, 17)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(81, 19)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "Profession:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(270, 37)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(94, 19)
        Me.Label36.TabIndex = 33
        Me.Label36.Text = "FamilyGroup:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.SystemColors.Control
        Me.Label38.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(-4, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 19)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "Qualification:"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GrbReprint)
        Me.GroupBox7.Controls.Add(Me.TxtContactPersonName)
        Me.GroupBox7.Controls.Add(Me.TxtContactPersonEmailID)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.TxtContactPersonCellNo)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.TxtContactPersonOfficeNo)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 457)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(549, 68)
        Me.GroupBox7.TabIndex = 35
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Contact person detail for coordination:"
        '
        'GrbReprint
        '
        Me.GrbReprint.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GrbReprint.Controls.Add(Me.TxtReceiptNoReprint)
        Me.GrbReprint.Controls.Add(Me.BtnReprintClose)
        Me.GrbReprint.Controls.Add(Me.BtnRePrintOk)
        Me.GrbReprint.Controls.Add(Me.DtpDonationYearReprint)
        Me.GrbReprint.Controls.Add(Me.Label56)
        Me.GrbReprint.Controls.Add(Me.Label55)
        Me.GrbReprint.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbReprint.Location = New System.Drawing.Point(60, 4)
        Me.GrbReprint.Name = "GrbReprint"
        Me.GrbReprint.Size = New System.Drawing.Size(258, 68)
        Me.GrbReprint.TabIndex = 41
        Me.GrbReprint.TabStop = False
        Me.GrbReprint.Text = "Reprint"
        Me.GrbReprint.Visible = False
        '
        'TxtReceiptNoReprint
        '
        Me.TxtReceiptNoReprint.Location = New System.Drawing.Point(83, 9)
        Me.TxtReceiptNoReprint.Mask = "000000000000000"
        Me.TxtReceiptNoReprint.Name = "TxtReceiptNoReprint"
        Me.TxtReceiptNoReprint.Size = New System.Drawing.Size(105, 22)
        Me.TxtReceiptNoReprint.TabIndex = 1
        '
        'DtpDonationYearReprint
        '
        Me.DtpDonationYearReprint.CustomFormat = ""
        Me.DtpDonationYearReprint.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpDonationYearReprint.Location = New System.Drawing.Point(83, 31)
        Me.DtpDonationYearReprint.Name = "DtpDonationYearReprint"
        Me.DtpDonationYearReprint.Size = New System.Drawing.Size(105, 22)
        Me.DtpDonationYearReprint.TabIndex = 3
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(1, 35)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 13)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "Donation Year:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(18, 14)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(66, 13)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Receipt No:"
        '
        'TxtContactPersonName
        '
        Me.TxtContactPersonName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtContactPersonName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtContactPersonName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContactPersonName.Location = New System.Drawing.Point(89, 18)
        Me.TxtContactPersonName.MaxLength = 50
        Me.TxtContactPersonName.Name = "TxtContactPersonName"
        Me.TxtContactPersonName.Size = New System.Drawing.Size(183, 23)
        Me.TxtContactPersonName.TabIndex = 27
        '
        'TxtContactPersonEmailID
        '
        Me.TxtContactPersonEmailID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtContactPersonEmailID.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContactPersonEmailID.Location = New System.Drawing.Point(365, 42)
        Me.TxtContactPersonEmailID.MaxLength = 30
        Me.TxtContactPersonEmailID.Name = "TxtContactPersonEmailID"
        Me.TxtContactPersonEmailID.Size = New System.Drawing.Size(181, 23)
        Me.TxtContactPersonEmailID.TabIndex = 30
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(292, 43)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 19)
        Me.Label39.TabIndex = 33
        Me.Label39.Text = "e-mail ID:"
        '
        'TxtContactPersonCellNo
        '
        Me.TxtContactPersonCellNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtContactPersonCellNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContactPersonCellNo.Location = New System.Drawing.Point(365, 18)
        Me.TxtContactPersonCellNo.MaxLength = 10
        Me.TxtContactPersonCellNo.Name = "TxtContactPersonCellNo"
        Me.TxtContactPersonCellNo.Size = New System.Drawing.Size(181, 23)
        Me.TxtContactPersonCellNo.TabIndex = 28
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(299, 19)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(64, 19)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "Cell No.:"
        '
        'TxtContactPersonOfficeNo
        '
        Me.TxtContactPersonOfficeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtContactPersonOfficeNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtContactPersonOfficeNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContactPersonOfficeNo.Location = New System.Drawing.Point(89, 42)
        Me.TxtContactPersonOfficeNo.MaxLength = 15
        Me.TxtContactPersonOfficeNo.Name = "TxtContactPersonOfficeNo"
        Me.TxtContactPersonOfficeNo.Size = New System.Drawing.Size(183, 23)
        Me.TxtContactPersonOfficeNo.TabIndex = 29
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(10, 43)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(82, 19)
        Me.Label45.TabIndex = 13
        Me.Label45.Text = "Office No. :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(41, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(51, 19)
        Me.Label46.TabIndex = 43
        Me.Label46.Text = "Name:"
        '
        'GrpCheckInfo
        '
        Me.GrpCheckInfo.BackColor = System.Drawing.SystemColors.Control
        Me.GrpCheckInfo.Controls.Add(Me.ChkTransferDate)
        Me.GrpCheckInfo.Controls.Add(Me.BtnAddBankName)
        Me.GrpCheckInfo.Controls.Add(Me.CmbBankName)
        Me.GrpCheckInfo.Controls.Add(Me.DTPCheckDate)
        Me.GrpCheckInfo.Controls.Add(Me.TxtDraftCheckNo)
        Me.GrpCheckInfo.Controls.Add(Me.Label54)
        Me.GrpCheckInfo.Controls.Add(Me.LblViaDate)
        Me.GrpCheckInfo.Controls.Add(Me.LblViaNo)
        Me.GrpCheckInfo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCheckInfo.Location = New System.Drawing.Point(658, 58)
        Me.GrpCheckInfo.Name = "GrpCheckInfo"
        Me.GrpCheckInfo.Size = New System.Drawing.Size(333, 84)
        Me.GrpCheckInfo.TabIndex = 56
        Me.GrpCheckInfo.TabStop = False
        Me.GrpCheckInfo.Text = "Cheque/Draft Info"
        Me.GrpCheckInfo.Visible = False
        '
        'ChkTransferDate
        '
        Me.ChkTransferDate.AutoSize = True
        Me.ChkTransferDate.Checked = True
        Me.ChkTransferDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTransferDate.Location = New System.Drawing.Point(93, 41)
        Me.ChkTransferDate.Name = "ChkTransferDate"
        Me.ChkTransferDate.Size = New System.Drawing.Size(15, 14)
        Me.ChkTransferDate.TabIndex = 7
        Me.ChkTransferDate.UseVisualStyleBackColor = True
        Me.ChkTransferDate.Visible = False
        '
        'CmbBankName
        '
        Me.CmbBankName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbBankName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBankName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBankName.DropDownWidth = 240
        Me.CmbBankName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBankName.FormattingEnabled = True
        Me.CmbBankName.Items.AddRange(New Object() {"None"})
        Me.CmbBankName.Location = New System.Drawing.Point(108, 60)
        Me.CmbBankName.Name = "CmbBankName"
        Me.CmbBankName.Size = New System.Drawing.Size(175, 23)
        Me.CmbBankName.TabIndex = 3
        '
        'DTPCheckDate
        '
        Me.DTPCheckDate.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPCheckDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPCheckDate.Location = New System.Drawing.Point(108, 36)
        Me.DTPCheckDate.Name = "DTPCheckDate"
        Me.DTPCheckDate.Size = New System.Drawing.Size(175, 23)
        Me.DTPCheckDate.TabIndex = 2
        '
        'TxtDraftCheckNo
        '
        Me.TxtDraftCheckNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDraftCheckNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDraftCheckNo.Location = New System.Drawing.Point(108, 12)
        Me.TxtDraftCheckNo.MaxLength = 30
        Me.TxtDraftCheckNo.Name = "TxtDraftCheckNo"
        Me.TxtDraftCheckNo.Size = New System.Drawing.Size(175, 23)
        Me.TxtDraftCheckNo.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 63)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(73, 15)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "Bank Name:"
        '
        'LblViaDate
        '
        Me.LblViaDate.AutoSize = True
        Me.LblViaDate.Location = New System.Drawing.Point(6, 40)
        Me.LblViaDate.Name = "LblViaDate"
        Me.LblViaDate.Size = New System.Drawing.Size(37, 15)
        Me.LblViaDate.TabIndex = 4
        Me.LblViaDate.Text = "Date:"
        '
        'LblViaNo
        '
        Me.LblViaNo.AutoSize = True
        Me.LblViaNo.Location = New System.Drawing.Point(6, 18)
        Me.LblViaNo.Name = "LblViaNo"
        Me.LblViaNo.Size = New System.Drawing.Size(27, 15)
        Me.LblViaNo.TabIndex = 0
        Me.LblViaNo.Text = "No:"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.GrbMobileMessage)
        Me.GroupBox5.Controls.Add(Me.TxtAproxAmount2)
        Me.GroupBox5.Controls.Add(Me.TxtOtherProjectInformation)
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me.LblSpecificProjectName)
        Me.GroupBox5.Controls.Add(Me.TxtSpecificProject)
        Me.GroupBox5.Controls.Add(Me.Label47)
        Me.GroupBox5.Controls.Add(Me.TxtRequiredReceiptName)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.DTPImportantDateForDanation)
        Me.GroupBox5.Controls.Add(Me.CmbImportantDateForDonation)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.CmbVia)
        Me.GroupBox5.Controls.Add(Me.TxtRemark)
        Me.GroupBox5.Controls.Add(Me.TxtRecieptNo)
        Me.GroupBox5.Controls.Add(Me.CmbDonationCentre)
        Me.GroupBox5.Controls.Add(Me.DTP_DonDate)
        Me.GroupBox5.Controls.Add(Me.TxtAmount)
        Me.GroupBox5.Controls.Add(Me.CmbDonateFor)
        Me.GroupBox5.Controls.Add(Me.CmbDonationHead)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.LBL_ID)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.ChkSameAsAbove)
        Me.GroupBox5.Controls.Add(Me.Panel1)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.TxtAproxAmount1)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Location = New System.Drawing.Point(555, 137)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(436, 389)
        Me.GroupBox5.TabIndex = 41
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Donation detail:"
        '
        'GrbMobileMessage
        '
        Me.GrbMobileMessage.BackColor = System.Drawing.SystemColors.ControlDark
        Me.GrbMobileMessage.Controls.Add(Me.Label49)
        Me.GrbMobileMessage.Controls.Add(Me.TxtTransactionID)
        Me.GrbMobileMessage.Controls.Add(Me.TxtStatus)
        Me.GrbMobileMessage.Controls.Add(Me.BtnStatus)
        Me.GrbMobileMessage.Controls.Add(Me.Label13)
        Me.GrbMobileMessage.Controls.Add(Me.Label16)
        Me.GrbMobileMessage.Controls.Add(Me.LblMobileMessage)
        Me.GrbMobileMessage.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbMobileMessage.Location = New System.Drawing.Point(4, 299)
        Me.GrbMobileMessage.Name = "GrbMobileMessage"
        Me.GrbMobileMessage.Size = New System.Drawing.Size(302, 89)
        Me.GrbMobileMessage.TabIndex = 46
        Me.GrbMobileMessage.TabStop = False
        Me.GrbMobileMessage.Text = "Mobile Message"
        Me.GrbMobileMessage.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Image = My.Resources.Resources.Delete
        Me.Label49.Location = New System.Drawing.Point(283, 12)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(12, 17)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = " "
        '
        'TxtTransactionID
        '
        Me.TxtTransactionID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTransactionID.Location = New System.Drawing.Point(90, 33)
        Me.TxtTransactionID.Name = "TxtTransactionID"
        Me.TxtTransactionID.Size = New System.Drawing.Size(147, 25)
        Me.TxtTransactionID.TabIndex = 0
        '
        'TxtStatus
        '
        Me.TxtStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtStatus.Location = New System.Drawing.Point(90, 59)
        Me.TxtStatus.Name = "TxtStatus"
        Me.TxtStatus.Size = New System.Drawing.Size(207, 25)
        Me.TxtStatus.TabIndex = 2
        '
        'BtnStatus
        '
        Me.BtnStatus.Location = New System.Drawing.Point(237, 33)
        Me.BtnStatus.Name = "BtnStatus"
        Me.BtnStatus.Size = New System.Drawing.Size(60, 25)
        Me.BtnStatus.TabIndex = 1
        Me.BtnStatus.Text = "Status"
        Me.BtnStatus.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 17)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Transaction ID:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(45, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 17)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Status :"
        '
        'LblMobileMessage
        '
        Me.LblMobileMessage.AutoSize = True
        Me.LblMobileMessage.ForeColor = System.Drawing.Color.Blue
        Me.LblMobileMessage.Location = New System.Drawing.Point(1, 17)
        Me.LblMobileMessage.Name = "LblMobileMessage"
        Me.LblMobileMessage.Size = New System.Drawing.Size(12, 17)
        Me.LblMobileMessage.TabIndex = 0
        Me.LblMobileMessage.Text = " "
        '
        'TxtAproxAmount2
        '
        Me.TxtAproxAmount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAproxAmount2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAproxAmount2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAproxAmount2.ForeColor = System.Drawing.Color.Red
        Me.TxtAproxAmount2.Location = New System.Drawing.Point(326, 339)
        Me.TxtAproxAmount2.MaxLength = 10
        Me.TxtAproxAmount2.Name = "TxtAproxAmount2"
        Me.TxtAproxAmount2.Size = New System.Drawing.Size(107, 23)
        Me.TxtAproxAmount2.TabIndex = 49
        Me.TxtAproxAmount2.Text = "0"
        Me.TxtAproxAmount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAproxAmount2.Visible = False
        '
        'TxtOtherProjectInformation
        '
        Me.TxtOtherProjectInformation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOtherProjectInformation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOtherProjectInformation.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtherProjectInformation.Location = New System.Drawing.Point(213, 295)
        Me.TxtOtherProjectInformation.MaxLength = 50
        Me.TxtOtherProjectInformation.Name = "TxtOtherProjectInformation"
        Me.TxtOtherProjectInformation.Size = New System.Drawing.Size(220, 23)
        Me.TxtOtherProjectInformation.TabIndex = 46
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(1, 298)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(212, 15)
        Me.Label52.TabIndex = 67
        Me.Label52.Text = "U need information on other project ?"
        '
        'LblSpecificProjectName
        '
        Me.LblSpecificProjectName.AutoSize = True
        Me.LblSpecificProjectName.BackColor = System.Drawing.SystemColors.Control
        Me.LblSpecificProjectName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSpecificProjectName.ForeColor = System.Drawing.Color.Blue
        Me.LblSpecificProjectName.Location = New System.Drawing.Point(1, 274)
        Me.LblSpecificProjectName.Name = "LblSpecificProjectName"
        Me.LblSpecificProjectName.Size = New System.Drawing.Size(150, 19)
        Me.LblSpecificProjectName.TabIndex = 65
        Me.LblSpecificProjectName.Text = "Specify Project Name:"
        Me.LblSpecificProjectName.Visible = False
        '
        'TxtSpecificProject
        '
        Me.TxtSpecificProject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSpecificProject.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSpecificProject.Location = New System.Drawing.Point(213, 271)
        Me.TxtSpecificProject.MaxLength = 50
        Me.TxtSpecificProject.Name = "TxtSpecificProject"
        Me.TxtSpecificProject.Size = New System.Drawing.Size(220, 23)
        Me.TxtSpecificProject.TabIndex = 45
        Me.TxtSpecificProject.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(1, 250)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(279, 19)
        Me.Label47.TabIndex = 63
        Me.Label47.Text = "You  be interested to any specific project?"
        '
        'TxtRequiredReceiptName
        '
        Me.TxtRequiredReceiptName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRequiredReceiptName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRequiredReceiptName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRequiredReceiptName.Location = New System.Drawing.Point(4, 174)
        Me.TxtRequiredReceiptName.MaxLength = 100
        Me.TxtRequiredReceiptName.Name = "TxtRequiredReceiptName"
        Me.TxtRequiredReceiptName.Size = New System.Drawing.Size(429, 23)
        Me.TxtRequiredReceiptName.TabIndex = 41
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(1, 155)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(171, 19)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "Donor's name in receipt?"
        '
        'DTPImportantDateForDanation
        '
        Me.DTPImportantDateForDanation.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPImportantDateForDanation.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPImportantDateForDanation.Location = New System.Drawing.Point(5, 221)
        Me.DTPImportantDateForDanation.Name = "DTPImportantDateForDanation"
        Me.DTPImportantDateForDanation.Size = New System.Drawing.Size(158, 23)
        Me.DTPImportantDateForDanation.TabIndex = 42
        '
        'CmbImportantDateForDonation
        '
        Me.CmbImportantDateForDonation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbImportantDateForDonation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbImportantDateForDonation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbImportantDateForDonation.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbImportantDateForDonation.FormattingEnabled = True
        Me.CmbImportantDateForDonation.Location = New System.Drawing.Point(164, 221)
        Me.CmbImportantDateForDonation.Name = "CmbImportantDateForDonation"
        Me.CmbImportantDateForDonation.Size = New System.Drawing.Size(269, 23)
        Me.CmbImportantDateForDonation.Sorted = True
        Me.CmbImportantDateForDonation.TabIndex = 43
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(1, 200)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(367, 19)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "Please specify any important date for making donation:"
        '
        'CmbVia
        '
        Me.CmbVia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbVia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbVia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbVia.DropDownWidth = 100
        Me.CmbVia.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbVia.FormattingEnabled = True
        Me.CmbVia.Location = New System.Drawing.Point(296, 77)
        Me.CmbVia.Name = "CmbVia"
        Me.CmbVia.Size = New System.Drawing.Size(138, 23)
        Me.CmbVia.Sorted = True
        Me.CmbVia.TabIndex = 37
        '
        'TxtRemark
        '
        Me.TxtRemark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRemark.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRemark.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemark.Location = New System.Drawing.Point(164, 363)
        Me.TxtRemark.MaxLength = 150
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.Size = New System.Drawing.Size(269, 23)
        Me.TxtRemark.TabIndex = 50
        '
        'TxtRecieptNo
        '
        Me.TxtRecieptNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRecieptNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRecieptNo.Location = New System.Drawing.Point(5, 77)
        Me.TxtRecieptNo.Mask = "000000000000000"
        Me.TxtRecieptNo.Name = "TxtRecieptNo"
        Me.TxtRecieptNo.Size = New System.Drawing.Size(158, 23)
        Me.TxtRecieptNo.TabIndex = 35
        '
        'CmbDonationCentre
        '
        Me.CmbDonationCentre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDonationCentre.Enabled = False
        Me.CmbDonationCentre.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDonationCentre.FormattingEnabled = True
        Me.CmbDonationCentre.Location = New System.Drawing.Point(6, 34)
        Me.CmbDonationCentre.Name = "CmbDonationCentre"
        Me.CmbDonationCentre.Size = New System.Drawing.Size(157, 23)
        Me.CmbDonationCentre.Sorted = True
        Me.CmbDonationCentre.TabIndex = 33
        Me.CmbDonationCentre.TabStop = False
        '
        'DTP_DonDate
        '
        Me.DTP_DonDate.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_DonDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_DonDate.Location = New System.Drawing.Point(296, 34)
        Me.DTP_DonDate.Name = "DTP_DonDate"
        Me.DTP_DonDate.Size = New System.Drawing.Size(138, 23)
        Me.DTP_DonDate.TabIndex = 34
        Me.DTP_DonDate.Visible = False
        '
        'TxtAmount
        '
        Me.TxtAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmount.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtAmount.Location = New System.Drawing.Point(164, 77)
        Me.TxtAmount.MaxLength = 15
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Size = New System.Drawing.Size(131, 23)
        Me.TxtAmount.TabIndex = 36
        Me.TxtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbDonateFor
        '
        Me.CmbDonateFor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDonateFor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDonateFor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDonateFor.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDonateFor.FormattingEnabled = True
        Me.CmbDonateFor.Location = New System.Drawing.Point(164, 125)
        Me.CmbDonateFor.Name = "CmbDonateFor"
        Me.CmbDonateFor.Size = New System.Drawing.Size(270, 23)
        Me.CmbDonateFor.Sorted = True
        Me.CmbDonateFor.TabIndex = 39
        '
        'CmbDonationHead
        '
        Me.CmbDonationHead.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDonationHead.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDonationHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDonationHead.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDonationHead.FormattingEnabled = True
        Me.CmbDonationHead.Location = New System.Drawing.Point(164, 101)
        Me.CmbDonationHead.Name = "CmbDonationHead"
        Me.CmbDonationHead.Size = New System.Drawing.Size(270, 23)
        Me.CmbDonationHead.Sorted = True
        Me.CmbDonationHead.TabIndex = 38
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(1, 365)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(62, 19)
        Me.Label42.TabIndex = 33
        Me.Label42.Text = "Remark:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 19)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Donation Head:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 19)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Receipt No.:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(290, 58)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(97, 19)
        Me.Label51.TabIndex = 55
        Me.Label51.Text = "Donation Via:"
        '
        'LBL_ID
        '
        Me.LBL_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL_ID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LBL_ID.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_ID.ForeColor = System.Drawing.Color.Green
        Me.LBL_ID.Location = New System.Drawing.Point(164, 34)
        Me.LBL_ID.MaxLength = 100
        Me.LBL_ID.Name = "LBL_ID"
        Me.LBL_ID.ReadOnly = True
        Me.LBL_ID.Size = New System.Drawing.Size(131, 23)
        Me.LBL_ID.TabIndex = 50
        Me.LBL_ID.TabStop = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(160, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(81, 19)
        Me.Label41.TabIndex = 26
        Me.Label41.Text = "Donor's ID:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(1, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(119, 19)
        Me.Label44.TabIndex = 52
        Me.Label44.Text = "Donation Centre:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(292, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(107, 19)
        Me.Label48.TabIndex = 54
        Me.Label48.Text = "Donation Date:"
        Me.Label48.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(160, 58)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 19)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Amount Rs. :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 19)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Donate For:"
        '
        'ChkSameAsAbove
        '
        Me.ChkSameAsAbove.AutoSize = True
        Me.ChkSameAsAbove.Checked = True
        Me.ChkSameAsAbove.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSameAsAbove.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSameAsAbove.ForeColor = System.Drawing.Color.Green
        Me.ChkSameAsAbove.Location = New System.Drawing.Point(178, 157)
        Me.ChkSameAsAbove.Name = "ChkSameAsAbove"
        Me.ChkSameAsAbove.Size = New System.Drawing.Size(106, 19)
        Me.ChkSameAsAbove.TabIndex = 40
        Me.ChkSameAsAbove.Text = "Same as above"
        Me.ChkSameAsAbove.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RDBSpecificProjectNo)
        Me.Panel1.Controls.Add(Me.RDBSpecificProjectYes)
        Me.Panel1.Location = New System.Drawing.Point(283, 249)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(147, 22)
        Me.Panel1.TabIndex = 44
        '
        'RDBSpecificProjectNo
        '
        Me.RDBSpecificProjectNo.AutoSize = True
        Me.RDBSpecificProjectNo.Checked = True
        Me.RDBSpecificProjectNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBSpecificProjectNo.Location = New System.Drawing.Point(92, 2)
        Me.RDBSpecificProjectNo.Name = "RDBSpecificProjectNo"
        Me.RDBSpecificProjectNo.Size = New System.Drawing.Size(41, 19)
        Me.RDBSpecificProjectNo.TabIndex = 1
        Me.RDBSpecificProjectNo.TabStop = True
        Me.RDBSpecificProjectNo.Text = "No"
        Me.RDBSpecificProjectNo.UseVisualStyleBackColor = True
        '
        'RDBSpecificProjectYes
        '
        Me.RDBSpecificProjectYes.AutoSize = True
        Me.RDBSpecificProjectYes.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBSpecificProjectYes.Location = New System.Drawing.Point(14, 1)
        Me.RDBSpecificProjectYes.Name = "RDBSpecificProjectYes"
        Me.RDBSpecificProjectYes.Size = New System.Drawing.Size(43, 19)
        Me.RDBSpecificProjectYes.TabIndex = 44
        Me.RDBSpecificProjectYes.TabStop = True
        Me.RDBSpecificProjectYes.Text = "Yes"
        Me.RDBSpecificProjectYes.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton1)
        Me.Panel2.Controls.Add(Me.RdbCSR)
        Me.Panel2.Controls.Add(Me.RdbCorporate)
        Me.Panel2.Controls.Add(Me.RdbIndividual)
        Me.Panel2.Location = New System.Drawing.Point(187, 317)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(246, 22)
        Me.Panel2.TabIndex = 47
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(213, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(40, 18)
        Me.RadioButton1.TabIndex = 48
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "No"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RdbCSR
        '
        Me.RdbCSR.AutoSize = True
        Me.RdbCSR.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbCSR.Location = New System.Drawing.Point(174, 4)
        Me.RdbCSR.Name = "RdbCSR"
        Me.RdbCSR.Size = New System.Drawing.Size(44, 18)
        Me.RdbCSR.TabIndex = 2
        Me.RdbCSR.Text = "CSR"
        Me.RdbCSR.UseVisualStyleBackColor = True
        '
        'RdbCorporate
        '
        Me.RdbCorporate.AutoSize = True
        Me.RdbCorporate.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbCorporate.Location = New System.Drawing.Point(102, 3)
        Me.RdbCorporate.Name = "RdbCorporate"
        Me.RdbCorporate.Size = New System.Drawing.Size(78, 18)
        Me.RdbCorporate.TabIndex = 1
        Me.RdbCorporate.Text = "Corporate"
        Me.RdbCorporate.UseVisualStyleBackColor = True
        '
        'RdbIndividual
        '
        Me.RdbIndividual.AutoSize = True
        Me.RdbIndividual.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbIndividual.Location = New System.Drawing.Point(26, 3)
        Me.RdbIndividual.Name = "RdbIndividual"
        Me.RdbIndividual.Size = New System.Drawing.Size(81, 18)
        Me.RdbIndividual.TabIndex = 47
        Me.RdbIndividual.TabStop = True
        Me.RdbIndividual.Text = "Individual"
        Me.RdbIndividual.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(1, 318)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(187, 19)
        Me.Label53.TabIndex = 68
        Me.Label53.Text = "U have any specific budget:"
        '
        'TxtAproxAmount1
        '
        Me.TxtAproxAmount1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAproxAmount1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAproxAmount1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAproxAmount1.ForeColor = System.Drawing.Color.Red
        Me.TxtAproxAmount1.Location = New System.Drawing.Point(164, 339)
        Me.TxtAproxAmount1.MaxLength = 10
        Me.TxtAproxAmount1.Name = "TxtAproxAmount1"
        Me.TxtAproxAmount1.Size = New System.Drawing.Size(113, 23)
        Me.TxtAproxAmount1.TabIndex = 48
        Me.TxtAproxAmount1.Text = "0"
        Me.TxtAproxAmount1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAproxAmount1.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.SystemColors.Control
        Me.Label59.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(283, 341)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(46, 19)
        Me.Label59.TabIndex = 73
        Me.Label59.Text = "to Rs."
        Me.Label59.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(0, 340)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(173, 19)
        Me.Label58.TabIndex = 71
        Me.Label58.Text = "Approximate Amount: Rs."
        Me.Label58.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(435, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 18)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Registration Date:"
        '
        'LblSMSService
        '
        Me.LblSMSService.AutoSize = True
        Me.LblSMSService.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSMSService.ForeColor = System.Drawing.Color.Blue
        Me.LblSMSService.Location = New System.Drawing.Point(816, 11)
        Me.LblSMSService.Name = "LblSMSService"
        Me.LblSMSService.Size = New System.Drawing.Size(26, 18)
        Me.LblSMSService.TabIndex = 58
        Me.LblSMSService.Text = "On"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(724, 11)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(89, 18)
        Me.Label50.TabIndex = 69
        Me.Label50.Text = "SMS Service :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Donor Name:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.BtnPrint)
        Me.GroupBox6.Controls.Add(Me.BtnReprint)
        Me.GroupBox6.Controls.Add(Me.BtnMsgStatus)
        Me.GroupBox6.Controls.Add(Me.Button11)
        Me.GroupBox6.Controls.Add(Me.Btn_Cancel)
        Me.GroupBox6.Controls.Add(Me.Btn_Donation)
        Me.GroupBox6.Controls.Add(Me.BtnRegister_Donation)
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.Button6)
        Me.GroupBox6.Controls.Add(Me.Btn_Register)
        Me.GroupBox6.Controls.Add(Me.Button8)
        Me.GroupBox6.Location = New System.Drawing.Point(39, 583)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(919, 43)
        Me.GroupBox6.TabIndex = 39
        Me.GroupBox6.TabStop = False
        '
        'Button11
        '
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Image = My.Resources.Resources.down
        Me.Button11.Location = New System.Drawing.Point(3, 8)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(29, 31)
        Me.Button11.TabIndex = 41
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Sydara
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button8
        Me.ClientSize = New System.Drawing.Size(1008, 673)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Sydara"
        Me.Text = "ADDRESS BOOK"
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GpbReceiptNoDetails.ResumeLayout(False)
        CType(Me.DGVReceiptNoDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrpSadhuBhojan.ResumeLayout(False)
        Me.GrpSadhuBhojan.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GrbReprint.ResumeLayout(False)
        Me.GrbReprint.PerformLayout()
        Me.GrpCheckInfo.ResumeLayout(False)
        Me.GrpCheckInfo.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GrbMobileMessage.ResumeLayout(False)
        Me.GrbMobileMessage.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
