Partial Class Patient_Registration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmbTaluk = New System.Windows.Forms.ComboBox()
        Me.CmbDistrict = New System.Windows.Forms.ComboBox()
        Me.Txt_FName = New System.Windows.Forms.TextBox()
        Me.Txt_State = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Txt_VP = New System.Windows.Forms.TextBox()
        Me.Txt_Sex = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_Age = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_PName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_RegNo = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbPatientType = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DtpDeliveryDate = New System.Windows.Forms.DateTimePicker()
        Me.CmbPaymentCategory = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CmbGrade = New System.Windows.Forms.ComboBox()
        Me.Btn_Reprint = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.LblCellNo = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtTotalSubsidy = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtTotalTaxAmount = New System.Windows.Forms.TextBox()
        Me.TxtActualAmount = New System.Windows.Forms.TextBox()
        Me.TxtBalanceAmount = New System.Windows.Forms.TextBox()
        Me.TxtPrepaidAmount = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox1 = New System.Windows.Forms.DateTimePicker()
        Me.TxtTotalAmount = New System.Windows.Forms.TextBox()
        Me.TxtOrderNo = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox_Discount = New System.Windows.Forms.GroupBox()
        Me.TxtSubsidyPercentage = New System.Windows.Forms.TextBox()
        Me.ChkDiscount = New System.Windows.Forms.CheckBox()
        Me.BtnDiscountCancel = New System.Windows.Forms.Button()
        Me.BtnDiscountOk = New System.Windows.Forms.Button()
        Me.TxtDiscountAmount = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TxtFittedSubsidy = New System.Windows.Forms.TextBox()
        Me.TxtFittedTaxAmount = New System.Windows.Forms.TextBox()
        Me.TxtFittedTax = New System.Windows.Forms.TextBox()
        Me.CmbFitted = New System.Windows.Forms.ComboBox()
        Me.TxtFittedAmount = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TxtFrameSubsidy = New System.Windows.Forms.TextBox()
        Me.TxtFrameTaxAmount = New System.Windows.Forms.TextBox()
        Me.TxtFrameTax = New System.Windows.Forms.TextBox()
        Me.TxtGlassSubsidy = New System.Windows.Forms.TextBox()
        Me.TxtGlassTaxAmount = New System.Windows.Forms.TextBox()
        Me.TxtGlassTax = New System.Windows.Forms.TextBox()
        Me.TxtOtherChargeSubsidy = New System.Windows.Forms.TextBox()
        Me.TxtOtherChargeTaxAmount = New System.Windows.Forms.TextBox()
        Me.TxtOtherChargeTax = New System.Windows.Forms.TextBox()
        Me.CmbOtherCharge = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtOtherChargeAmont = New System.Windows.Forms.TextBox()
        Me.TxtGlassAmount = New System.Windows.Forms.TextBox()
        Me.TxtFrameAmount = New System.Windows.Forms.TextBox()
        Me.CmbGlass = New System.Windows.Forms.ComboBox()
        Me.CmbFrame = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Cmb_fitted = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtLeftEyeGlassAmount = New System.Windows.Forms.TextBox()
        Me.TxtRightEyeGlassAmount = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtInstruction = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CmbLEDisSph = New System.Windows.Forms.ComboBox()
        Me.CmbLENearSph = New System.Windows.Forms.ComboBox()
        Me.CmbLEAxis = New System.Windows.Forms.ComboBox()
        Me.CmbLECyl = New System.Windows.Forms.ComboBox()
        Me.CmbLENearVision = New System.Windows.Forms.ComboBox()
        Me.CmbLEDisVision = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CmbREDisSph = New System.Windows.Forms.ComboBox()
        Me.CmbRENearSph = New System.Windows.Forms.ComboBox()
        Me.CmbREAxis = New System.Windows.Forms.ComboBox()
        Me.CmbRECyl = New System.Windows.Forms.ComboBox()
        Me.CmbRENearVision = New System.Windows.Forms.ComboBox()
        Me.CmbREDisVision = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_CTime = New System.Windows.Forms.TextBox()
        Me.Txt_CDate = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CmbAuthority = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CmbSalesMan = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BtnGlassPrescription = New System.Windows.Forms.Button()
        Me.LblTotalCollection = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CmbOpticalShop = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.Txt_IPANo = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LblBooking = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Discount.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbTaluk)
        Me.GroupBox1.Controls.Add(Me.CmbDistrict)
        Me.GroupBox1.Controls.Add(Me.Txt_FName)
        Me.GroupBox1.Controls.Add(Me.Txt_State)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Txt_VP)
        Me.GroupBox1.Controls.Add(Me.Txt_Sex)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Txt_Age)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Txt_PName)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 209)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Persoanl Detail"
        '
        'CmbTaluk
        '
        Me.CmbTaluk.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbTaluk.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTaluk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTaluk.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTaluk.FormattingEnabled = True
        Me.CmbTaluk.Location = New System.Drawing.Point(104, 125)
        Me.CmbTaluk.MaxLength = 30
        Me.CmbTaluk.Name = "CmbTaluk"
        Me.CmbTaluk.Size = New System.Drawing.Size(218, 26)
        Me.CmbTaluk.TabIndex = 11
        '
        'CmbDistrict
        '
        Me.CmbDistrict.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbDistrict.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDistrict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDistrict.Enabled = False
        Me.CmbDistrict.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDistrict.FormattingEnabled = True
        Me.CmbDistrict.Location = New System.Drawing.Point(104, 152)
        Me.CmbDistrict.MaxLength = 30
        Me.CmbDistrict.Name = "CmbDistrict"
        Me.CmbDistrict.Size = New System.Drawing.Size(218, 26)
        Me.CmbDistrict.TabIndex = 14
        '
        'Txt_FName
        '
        Me.Txt_FName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_FName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FName.Location = New System.Drawing.Point(104, 71)
        Me.Txt_FName.MaxLength = 35
        Me.Txt_FName.Name = "Txt_FName"
        Me.Txt_FName.Size = New System.Drawing.Size(218, 26)
        Me.Txt_FName.TabIndex = 9
        '
        'Txt_State
        '
        Me.Txt_State.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_State.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_State.Location = New System.Drawing.Point(104, 179)
        Me.Txt_State.MaxLength = 30
        Me.Txt_State.Name = "Txt_State"
        Me.Txt_State.ReadOnly = True
        Me.Txt_State.Size = New System.Drawing.Size(218, 26)
        Me.Txt_State.TabIndex = 15
        Me.Txt_State.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(3, 74)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 18)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "F/H Name :"
        '
        'Txt_VP
        '
        Me.Txt_VP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_VP.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VP.Location = New System.Drawing.Point(104, 98)
        Me.Txt_VP.MaxLength = 50
        Me.Txt_VP.Name = "Txt_VP"
        Me.Txt_VP.Size = New System.Drawing.Size(218, 26)
        Me.Txt_VP.TabIndex = 10
        '
        'Txt_Sex
        '
        Me.Txt_Sex.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Sex.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sex.Location = New System.Drawing.Point(236, 44)
        Me.Txt_Sex.MaxLength = 1
        Me.Txt_Sex.Name = "Txt_Sex"
        Me.Txt_Sex.Size = New System.Drawing.Size(86, 26)
        Me.Txt_Sex.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 18)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Villege+Post :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 155)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 18)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "District :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 18)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Taluk  :"
        '
        'Txt_Age
        '
        Me.Txt_Age.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Age.Location = New System.Drawing.Point(104, 44)
        Me.Txt_Age.MaxLength = 3
        Me.Txt_Age.Name = "Txt_Age"
        Me.Txt_Age.Size = New System.Drawing.Size(85, 26)
        Me.Txt_Age.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 182)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "State  :"
        '
        'Txt_PName
        '
        Me.Txt_PName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_PName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PName.Location = New System.Drawing.Point(104, 17)
        Me.Txt_PName.MaxLength = 35
        Me.Txt_PName.Name = "Txt_PName"
        Me.Txt_PName.Size = New System.Drawing.Size(218, 26)
        Me.Txt_PName.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 18)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Age :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(196, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Sex :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Patient Name :"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label49)
        Me.Panel7.Location = New System.Drawing.Point(548, 10)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(281, 28)
        Me.Panel7.TabIndex = 135
        Me.Panel7.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(14, 7)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 18)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "Reg. No.  :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(562, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Reg. No. :"
        '
        'Txt_RegNo
        '
        Me.Txt_RegNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_RegNo.Enabled = False
        Me.Txt_RegNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_RegNo.Location = New System.Drawing.Point(635, 1)
        Me.Txt_RegNo.MaxLength = 15
        Me.Txt_RegNo.Name = "Txt_RegNo"
        Me.Txt_RegNo.Size = New System.Drawing.Size(194, 26)
        Me.Txt_RegNo.TabIndex = 3
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.Control
        Me.TextBox2.Location = New System.Drawing.Point(771, 407)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(16, 10)
        Me.TextBox2.TabIndex = 20
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(751, 405)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(17, 11)
        Me.TextBox1.TabIndex = 19
        Me.TextBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(296, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 18)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Patient Type:"
        '
        'CmbPatientType
        '
        Me.CmbPatientType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientType.BackColor = System.Drawing.Color.White
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Location = New System.Drawing.Point(383, 1)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(173, 26)
        Me.CmbPatientType.Sorted = True
        Me.CmbPatientType.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(417, 325)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 18)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Delivery Date:"
        '
        'DtpDeliveryDate
        '
        Me.DtpDeliveryDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDeliveryDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpDeliveryDate.Location = New System.Drawing.Point(511, 322)
        Me.DtpDeliveryDate.Name = "DtpDeliveryDate"
        Me.DtpDeliveryDate.Size = New System.Drawing.Size(105, 26)
        Me.DtpDeliveryDate.TabIndex = 35
        '
        'CmbPaymentCategory
        '
        Me.CmbPaymentCategory.BackColor = System.Drawing.Color.White
        Me.CmbPaymentCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaymentCategory.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPaymentCategory.FormattingEnabled = True
        Me.CmbPaymentCategory.Location = New System.Drawing.Point(291, 376)
        Me.CmbPaymentCategory.Name = "CmbPaymentCategory"
        Me.CmbPaymentCategory.Size = New System.Drawing.Size(116, 26)
        Me.CmbPaymentCategory.TabIndex = 39
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(235, 352)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 18)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "Grade :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(163, 379)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(125, 18)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "Payment Category:"
        '
        'CmbGrade
        '
        Me.CmbGrade.BackColor = System.Drawing.Color.White
        Me.CmbGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGrade.Enabled = False
        Me.CmbGrade.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGrade.FormattingEnabled = True
        Me.CmbGrade.Location = New System.Drawing.Point(291, 349)
        Me.CmbGrade.Name = "CmbGrade"
        Me.CmbGrade.Size = New System.Drawing.Size(116, 26)
        Me.CmbGrade.TabIndex = 37
        '
        'Btn_Reprint
        '
        Me.Btn_Reprint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Reprint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Reprint.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Reprint.ForeColor = System.Drawing.Color.Black
        Me.Btn_Reprint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Reprint.Location = New System.Drawing.Point(2, 12)
        Me.Btn_Reprint.Name = "Btn_Reprint"
        Me.Btn_Reprint.Size = New System.Drawing.Size(81, 30)
        Me.Btn_Reprint.TabIndex = 49
        Me.Btn_Reprint.TabStop = False
        Me.Btn_Reprint.Text = "&Last Print"
        Me.ToolTip1.SetToolTip(Me.Btn_Reprint, "Get Last Order Slip Print Out !")
        Me.Btn_Reprint.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(421, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 30)
        Me.Button3.TabIndex = 54
        Me.Button3.Text = "&Exit"
        Me.ToolTip1.SetToolTip(Me.Button3, "Close")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        Me.BtnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnClear.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.ForeColor = System.Drawing.Color.Black
        Me.BtnClear.Location = New System.Drawing.Point(162, 12)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(81, 30)
        Me.BtnClear.TabIndex = 51
        Me.BtnClear.Text = "&Clear"
        Me.ToolTip1.SetToolTip(Me.BtnClear, "Clear")
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'Btn_Save
        '
        Me.Btn_Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Save.Enabled = False
        Me.Btn_Save.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.ForeColor = System.Drawing.Color.Black
        Me.Btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Save.Location = New System.Drawing.Point(82, 12)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(81, 30)
        Me.Btn_Save.TabIndex = 50
        Me.Btn_Save.Text = "&Save"
        Me.ToolTip1.SetToolTip(Me.Btn_Save, "Save Order Booking !")
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'PnlDetail
        '
        Me.PnlDetail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PnlDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDetail.Controls.Add(Me.LblCellNo)
        Me.PnlDetail.Controls.Add(Me.PictureBox1)
        Me.PnlDetail.Controls.Add(Me.Panel7)
        Me.PnlDetail.Controls.Add(Me.TxtTotalSubsidy)
        Me.PnlDetail.Controls.Add(Me.Label52)
        Me.PnlDetail.Controls.Add(Me.Label48)
        Me.PnlDetail.Controls.Add(Me.Label22)
        Me.PnlDetail.Controls.Add(Me.Label20)
        Me.PnlDetail.Controls.Add(Me.TxtTotalTaxAmount)
        Me.PnlDetail.Controls.Add(Me.TxtActualAmount)
        Me.PnlDetail.Controls.Add(Me.TxtBalanceAmount)
        Me.PnlDetail.Controls.Add(Me.TxtPrepaidAmount)
        Me.PnlDetail.Controls.Add(Me.MaskedTextBox1)
        Me.PnlDetail.Controls.Add(Me.TxtTotalAmount)
        Me.PnlDetail.Controls.Add(Me.TxtOrderNo)
        Me.PnlDetail.Controls.Add(Me.Label32)
        Me.PnlDetail.Controls.Add(Me.Label26)
        Me.PnlDetail.Controls.Add(Me.DTP1)
        Me.PnlDetail.Controls.Add(Me.GroupBox_Discount)
        Me.PnlDetail.Controls.Add(Me.GroupBox1)
        Me.PnlDetail.Controls.Add(Me.Panel3)
        Me.PnlDetail.Controls.Add(Me.Panel2)
        Me.PnlDetail.Controls.Add(Me.Label14)
        Me.PnlDetail.Controls.Add(Me.Cmb_fitted)
        Me.PnlDetail.Controls.Add(Me.Panel1)
        Me.PnlDetail.Controls.Add(Me.Txt_CTime)
        Me.PnlDetail.Controls.Add(Me.Txt_CDate)
        Me.PnlDetail.Controls.Add(Me.Label36)
        Me.PnlDetail.Controls.Add(Me.CmbAuthority)
        Me.PnlDetail.Controls.Add(Me.DtpDeliveryDate)
        Me.PnlDetail.Controls.Add(Me.Label28)
        Me.PnlDetail.Controls.Add(Me.Label24)
        Me.PnlDetail.Controls.Add(Me.Label23)
        Me.PnlDetail.Controls.Add(Me.CmbGrade)
        Me.PnlDetail.Controls.Add(Me.CmbPaymentCategory)
        Me.PnlDetail.Controls.Add(Me.Label2)
        Me.PnlDetail.Controls.Add(Me.Label16)
        Me.PnlDetail.Controls.Add(Me.Label15)
        Me.PnlDetail.Controls.Add(Me.CmbSalesMan)
        Me.PnlDetail.Controls.Add(Me.Label51)
        Me.PnlDetail.Controls.Add(Me.Label25)
        Me.PnlDetail.Controls.Add(Me.Label31)
        Me.PnlDetail.Controls.Add(Me.Label19)
        Me.PnlDetail.Controls.Add(Me.TextBox2)
        Me.PnlDetail.Controls.Add(Me.TextBox1)
        Me.PnlDetail.Enabled = False
        Me.PnlDetail.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlDetail.Location = New System.Drawing.Point(9, 32)
        Me.PnlDetail.Name = "PnlDetail"
        Me.PnlDetail.Size = New System.Drawing.Size(832, 432)
        Me.PnlDetail.TabIndex = 5
        '
        'LblCellNo
        '
        Me.LblCellNo.AutoSize = True
        Me.LblCellNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCellNo.Location = New System.Drawing.Point(380, 185)
        Me.LblCellNo.Name = "LblCellNo"
        Me.LblCellNo.Size = New System.Drawing.Size(0, 18)
        Me.LblCellNo.TabIndex = 150
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.phone
        Me.PictureBox1.Location = New System.Drawing.Point(344, 181)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 26)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 149
        Me.PictureBox1.TabStop = False
        '
        'TxtTotalSubsidy
        '
        Me.TxtTotalSubsidy.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalSubsidy.Location = New System.Drawing.Point(694, 181)
        Me.TxtTotalSubsidy.Name = "TxtTotalSubsidy"
        Me.TxtTotalSubsidy.ReadOnly = True
        Me.TxtTotalSubsidy.Size = New System.Drawing.Size(59, 26)
        Me.TxtTotalSubsidy.TabIndex = 147
        Me.TxtTotalSubsidy.TabStop = False
        Me.TxtTotalSubsidy.Text = "0"
        Me.TxtTotalSubsidy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.LightGray
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(755, 41)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(74, 24)
        Me.Label52.TabIndex = 146
        Me.Label52.Text = "Amount"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.LightGray
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(693, 41)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(62, 24)
        Me.Label48.TabIndex = 145
        Me.Label48.Text = "Subsidy"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.LightGray
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(610, 41)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 24)
        Me.Label22.TabIndex = 144
        Me.Label22.Text = "Tax %-Amt"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightGray
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(382, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(228, 24)
        Me.Label20.TabIndex = 143
        Me.Label20.Text = "Charge Type"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtTotalTaxAmount
        '
        Me.TxtTotalTaxAmount.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTotalTaxAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalTaxAmount.Location = New System.Drawing.Point(649, 181)
        Me.TxtTotalTaxAmount.Name = "TxtTotalTaxAmount"
        Me.TxtTotalTaxAmount.ReadOnly = True
        Me.TxtTotalTaxAmount.Size = New System.Drawing.Size(44, 26)
        Me.TxtTotalTaxAmount.TabIndex = 142
        Me.TxtTotalTaxAmount.TabStop = False
        Me.TxtTotalTaxAmount.Text = "0"
        Me.TxtTotalTaxAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtActualAmount
        '
        Me.TxtActualAmount.BackColor = System.Drawing.Color.LemonChiffon
        Me.TxtActualAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtActualAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtActualAmount.Location = New System.Drawing.Point(713, 403)
        Me.TxtActualAmount.Name = "TxtActualAmount"
        Me.TxtActualAmount.ReadOnly = True
        Me.TxtActualAmount.Size = New System.Drawing.Size(100, 26)
        Me.TxtActualAmount.TabIndex = 32
        Me.TxtActualAmount.TabStop = False
        Me.TxtActualAmount.Text = "0"
        Me.TxtActualAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtBalanceAmount
        '
        Me.TxtBalanceAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBalanceAmount.Location = New System.Drawing.Point(511, 403)
        Me.TxtBalanceAmount.Name = "TxtBalanceAmount"
        Me.TxtBalanceAmount.ReadOnly = True
        Me.TxtBalanceAmount.Size = New System.Drawing.Size(105, 26)
        Me.TxtBalanceAmount.TabIndex = 30
        Me.TxtBalanceAmount.TabStop = False
        Me.TxtBalanceAmount.Text = "0"
        Me.TxtBalanceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPrepaidAmount
        '
        Me.TxtPrepaidAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrepaidAmount.ForeColor = System.Drawing.Color.Blue
        Me.TxtPrepaidAmount.Location = New System.Drawing.Point(291, 403)
        Me.TxtPrepaidAmount.MaxLength = 8
        Me.TxtPrepaidAmount.Name = "TxtPrepaidAmount"
        Me.TxtPrepaidAmount.Size = New System.Drawing.Size(116, 26)
        Me.TxtPrepaidAmount.TabIndex = 47
        Me.TxtPrepaidAmount.Text = "0"
        Me.TxtPrepaidAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaskedTextBox1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.MaskedTextBox1.Location = New System.Drawing.Point(713, 322)
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.ShowUpDown = True
        Me.MaskedTextBox1.Size = New System.Drawing.Size(100, 26)
        Me.MaskedTextBox1.TabIndex = 36
        '
        'TxtTotalAmount
        '
        Me.TxtTotalAmount.BackColor = System.Drawing.Color.LemonChiffon
        Me.TxtTotalAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalAmount.Location = New System.Drawing.Point(754, 181)
        Me.TxtTotalAmount.Name = "TxtTotalAmount"
        Me.TxtTotalAmount.ReadOnly = True
        Me.TxtTotalAmount.Size = New System.Drawing.Size(73, 26)
        Me.TxtTotalAmount.TabIndex = 23
        Me.TxtTotalAmount.TabStop = False
        Me.TxtTotalAmount.Text = "0"
        Me.TxtTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOrderNo
        '
        Me.TxtOrderNo.BackColor = System.Drawing.Color.White
        Me.TxtOrderNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOrderNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrderNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtOrderNo.Location = New System.Drawing.Point(90, 349)
        Me.TxtOrderNo.MaxLength = 1
        Me.TxtOrderNo.Name = "TxtOrderNo"
        Me.TxtOrderNo.ReadOnly = True
        Me.TxtOrderNo.Size = New System.Drawing.Size(101, 26)
        Me.TxtOrderNo.TabIndex = 136
        Me.TxtOrderNo.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(5, 352)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(76, 18)
        Me.Label32.TabIndex = 135
        Me.Label32.Text = "Order No. :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(417, 406)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 18)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "(Rs.) Balance:"
        '
        'DTP1
        '
        Me.DTP1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(90, 322)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(111, 26)
        Me.DTP1.TabIndex = 35
        Me.DTP1.TabStop = False
        Me.DTP1.Visible = False
        '
        'GroupBox_Discount
        '
        Me.GroupBox_Discount.BackColor = System.Drawing.Color.Silver
        Me.GroupBox_Discount.Controls.Add(Me.TxtSubsidyPercentage)
        Me.GroupBox_Discount.Controls.Add(Me.ChkDiscount)
        Me.GroupBox_Discount.Controls.Add(Me.BtnDiscountCancel)
        Me.GroupBox_Discount.Controls.Add(Me.BtnDiscountOk)
        Me.GroupBox_Discount.Controls.Add(Me.TxtDiscountAmount)
        Me.GroupBox_Discount.Controls.Add(Me.Label33)
        Me.GroupBox_Discount.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Discount.Location = New System.Drawing.Point(409, 322)
        Me.GroupBox_Discount.Name = "GroupBox_Discount"
        Me.GroupBox_Discount.Size = New System.Drawing.Size(183, 81)
        Me.GroupBox_Discount.TabIndex = 40
        Me.GroupBox_Discount.TabStop = False
        Me.GroupBox_Discount.Text = "Discount"
        Me.GroupBox_Discount.Visible = False
        '
        'TxtSubsidyPercentage
        '
        Me.TxtSubsidyPercentage.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubsidyPercentage.Location = New System.Drawing.Point(83, 13)
        Me.TxtSubsidyPercentage.MaxLength = 2
        Me.TxtSubsidyPercentage.Name = "TxtSubsidyPercentage"
        Me.TxtSubsidyPercentage.Size = New System.Drawing.Size(54, 20)
        Me.TxtSubsidyPercentage.TabIndex = 42
        Me.TxtSubsidyPercentage.Text = "0"
        Me.TxtSubsidyPercentage.Visible = False
        '
        'ChkDiscount
        '
        Me.ChkDiscount.AutoSize = True
        Me.ChkDiscount.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDiscount.Location = New System.Drawing.Point(9, 16)
        Me.ChkDiscount.Name = "ChkDiscount"
        Me.ChkDiscount.Size = New System.Drawing.Size(59, 19)
        Me.ChkDiscount.TabIndex = 41
        Me.ChkDiscount.Text = "By %"
        Me.ChkDiscount.UseVisualStyleBackColor = True
        '
        'BtnDiscountCancel
        '
        Me.BtnDiscountCancel.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDiscountCancel.ForeColor = System.Drawing.Color.Red
        Me.BtnDiscountCancel.Location = New System.Drawing.Point(113, 55)
        Me.BtnDiscountCancel.Name = "BtnDiscountCancel"
        Me.BtnDiscountCancel.Size = New System.Drawing.Size(59, 23)
        Me.BtnDiscountCancel.TabIndex = 45
        Me.BtnDiscountCancel.Text = "CANCEL"
        Me.BtnDiscountCancel.UseVisualStyleBackColor = True
        '
        'BtnDiscountOk
        '
        Me.BtnDiscountOk.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDiscountOk.ForeColor = System.Drawing.Color.Black
        Me.BtnDiscountOk.Location = New System.Drawing.Point(69, 55)
        Me.BtnDiscountOk.Name = "BtnDiscountOk"
        Me.BtnDiscountOk.Size = New System.Drawing.Size(45, 23)
        Me.BtnDiscountOk.TabIndex = 44
        Me.BtnDiscountOk.Text = "OK"
        Me.BtnDiscountOk.UseVisualStyleBackColor = True
        '
        'TxtDiscountAmount
        '
        Me.TxtDiscountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscountAmount.Location = New System.Drawing.Point(83, 34)
        Me.TxtDiscountAmount.Name = "TxtDiscountAmount"
        Me.TxtDiscountAmount.Size = New System.Drawing.Size(88, 20)
        Me.TxtDiscountAmount.TabIndex = 43
        Me.TxtDiscountAmount.Text = "0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(9, 35)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 15)
        Me.Label33.TabIndex = 54
        Me.Label33.Text = "Dis. Rs."
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TxtFittedSubsidy)
        Me.Panel3.Controls.Add(Me.TxtFittedTaxAmount)
        Me.Panel3.Controls.Add(Me.TxtFittedTax)
        Me.Panel3.Controls.Add(Me.CmbFitted)
        Me.Panel3.Controls.Add(Me.TxtFittedAmount)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(328, 150)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(501, 30)
        Me.Panel3.TabIndex = 17
        '
        'TxtFittedSubsidy
        '
        Me.TxtFittedSubsidy.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFittedSubsidy.Location = New System.Drawing.Point(365, 1)
        Me.TxtFittedSubsidy.Name = "TxtFittedSubsidy"
        Me.TxtFittedSubsidy.ReadOnly = True
        Me.TxtFittedSubsidy.Size = New System.Drawing.Size(59, 26)
        Me.TxtFittedSubsidy.TabIndex = 53
        Me.TxtFittedSubsidy.TabStop = False
        Me.TxtFittedSubsidy.Text = "0"
        Me.TxtFittedSubsidy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFittedTaxAmount
        '
        Me.TxtFittedTaxAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFittedTaxAmount.Location = New System.Drawing.Point(320, 1)
        Me.TxtFittedTaxAmount.Name = "TxtFittedTaxAmount"
        Me.TxtFittedTaxAmount.ReadOnly = True
        Me.TxtFittedTaxAmount.Size = New System.Drawing.Size(44, 26)
        Me.TxtFittedTaxAmount.TabIndex = 52
        Me.TxtFittedTaxAmount.TabStop = False
        Me.TxtFittedTaxAmount.Text = "0"
        Me.TxtFittedTaxAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFittedTax
        '
        Me.TxtFittedTax.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFittedTax.Location = New System.Drawing.Point(282, 1)
        Me.TxtFittedTax.Name = "TxtFittedTax"
        Me.TxtFittedTax.ReadOnly = True
        Me.TxtFittedTax.Size = New System.Drawing.Size(37, 26)
        Me.TxtFittedTax.TabIndex = 51
        Me.TxtFittedTax.TabStop = False
        Me.TxtFittedTax.Text = "0"
        '
        'CmbFitted
        '
        Me.CmbFitted.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbFitted.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFitted.BackColor = System.Drawing.Color.White
        Me.CmbFitted.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFitted.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFitted.FormattingEnabled = True
        Me.CmbFitted.Location = New System.Drawing.Point(53, 1)
        Me.CmbFitted.MaxDropDownItems = 15
        Me.CmbFitted.Name = "CmbFitted"
        Me.CmbFitted.Size = New System.Drawing.Size(228, 26)
        Me.CmbFitted.Sorted = True
        Me.CmbFitted.TabIndex = 18
        '
        'TxtFittedAmount
        '
        Me.TxtFittedAmount.BackColor = System.Drawing.Color.LemonChiffon
        Me.TxtFittedAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFittedAmount.Location = New System.Drawing.Point(425, 1)
        Me.TxtFittedAmount.Name = "TxtFittedAmount"
        Me.TxtFittedAmount.ReadOnly = True
        Me.TxtFittedAmount.Size = New System.Drawing.Size(73, 26)
        Me.TxtFittedAmount.TabIndex = 50
        Me.TxtFittedAmount.TabStop = False
        Me.TxtFittedAmount.Text = "0"
        Me.TxtFittedAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(-2, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 18)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Fitted:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TxtFrameSubsidy)
        Me.Panel2.Controls.Add(Me.TxtFrameTaxAmount)
        Me.Panel2.Controls.Add(Me.TxtFrameTax)
        Me.Panel2.Controls.Add(Me.TxtGlassSubsidy)
        Me.Panel2.Controls.Add(Me.TxtGlassTaxAmount)
        Me.Panel2.Controls.Add(Me.TxtGlassTax)
        Me.Panel2.Controls.Add(Me.TxtOtherChargeSubsidy)
        Me.Panel2.Controls.Add(Me.TxtOtherChargeTaxAmount)
        Me.Panel2.Controls.Add(Me.TxtOtherChargeTax)
        Me.Panel2.Controls.Add(Me.CmbOtherCharge)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.TxtOtherChargeAmont)
        Me.Panel2.Controls.Add(Me.TxtGlassAmount)
        Me.Panel2.Controls.Add(Me.TxtFrameAmount)
        Me.Panel2.Controls.Add(Me.CmbGlass)
        Me.Panel2.Controls.Add(Me.CmbFrame)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(328, 66)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(501, 84)
        Me.Panel2.TabIndex = 13
        '
        'TxtFrameSubsidy
        '
        Me.TxtFrameSubsidy.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFrameSubsidy.Location = New System.Drawing.Point(365, 55)
        Me.TxtFrameSubsidy.Name = "TxtFrameSubsidy"
        Me.TxtFrameSubsidy.ReadOnly = True
        Me.TxtFrameSubsidy.Size = New System.Drawing.Size(59, 26)
        Me.TxtFrameSubsidy.TabIndex = 74
        Me.TxtFrameSubsidy.TabStop = False
        Me.TxtFrameSubsidy.Text = "0"
        Me.TxtFrameSubsidy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFrameTaxAmount
        '
        Me.TxtFrameTaxAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFrameTaxAmount.Location = New System.Drawing.Point(320, 55)
        Me.TxtFrameTaxAmount.Name = "TxtFrameTaxAmount"
        Me.TxtFrameTaxAmount.ReadOnly = True
        Me.TxtFrameTaxAmount.Size = New System.Drawing.Size(44, 26)
        Me.TxtFrameTaxAmount.TabIndex = 73
        Me.TxtFrameTaxAmount.TabStop = False
        Me.TxtFrameTaxAmount.Text = "0"
        Me.TxtFrameTaxAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFrameTax
        '
        Me.TxtFrameTax.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFrameTax.Location = New System.Drawing.Point(282, 55)
        Me.TxtFrameTax.Name = "TxtFrameTax"
        Me.TxtFrameTax.ReadOnly = True
        Me.TxtFrameTax.Size = New System.Drawing.Size(37, 26)
        Me.TxtFrameTax.TabIndex = 72
        Me.TxtFrameTax.TabStop = False
        Me.TxtFrameTax.Text = "0"
        '
        'TxtGlassSubsidy
        '
        Me.TxtGlassSubsidy.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGlassSubsidy.Location = New System.Drawing.Point(365, 28)
        Me.TxtGlassSubsidy.Name = "TxtGlassSubsidy"
        Me.TxtGlassSubsidy.ReadOnly = True
        Me.TxtGlassSubsidy.Size = New System.Drawing.Size(59, 26)
        Me.TxtGlassSubsidy.TabIndex = 71
        Me.TxtGlassSubsidy.TabStop = False
        Me.TxtGlassSubsidy.Text = "0"
        Me.TxtGlassSubsidy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGlassTaxAmount
        '
        Me.TxtGlassTaxAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGlassTaxAmount.Location = New System.Drawing.Point(320, 28)
        Me.TxtGlassTaxAmount.Name = "TxtGlassTaxAmount"
        Me.TxtGlassTaxAmount.ReadOnly = True
        Me.TxtGlassTaxAmount.Size = New System.Drawing.Size(44, 26)
        Me.TxtGlassTaxAmount.TabIndex = 70
        Me.TxtGlassTaxAmount.TabStop = False
        Me.TxtGlassTaxAmount.Text = "0"
        Me.TxtGlassTaxAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGlassTax
        '
        Me.TxtGlassTax.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGlassTax.Location = New System.Drawing.Point(282, 28)
        Me.TxtGlassTax.Name = "TxtGlassTax"
        Me.TxtGlassTax.ReadOnly = True
        Me.TxtGlassTax.Size = New System.Drawing.Size(37, 26)
        Me.TxtGlassTax.TabIndex = 69
        Me.TxtGlassTax.TabStop = False
        Me.TxtGlassTax.Text = "0"
        '
        'TxtOtherChargeSubsidy
        '
        Me.TxtOtherChargeSubsidy.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtherChargeSubsidy.Location = New System.Drawing.Point(365, 1)
        Me.TxtOtherChargeSubsidy.Name = "TxtOtherChargeSubsidy"
        Me.TxtOtherChargeSubsidy.ReadOnly = True
        Me.TxtOtherChargeSubsidy.Size = New System.Drawing.Size(59, 26)
        Me.TxtOtherChargeSubsidy.TabIndex = 68
        Me.TxtOtherChargeSubsidy.TabStop = False
        Me.TxtOtherChargeSubsidy.Text = "0"
        Me.TxtOtherChargeSubsidy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOtherChargeTaxAmount
        '
        Me.TxtOtherChargeTaxAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtherChargeTaxAmount.Location = New System.Drawing.Point(320, 1)
        Me.TxtOtherChargeTaxAmount.Name = "TxtOtherChargeTaxAmount"
        Me.TxtOtherChargeTaxAmount.ReadOnly = True
        Me.TxtOtherChargeTaxAmount.Size = New System.Drawing.Size(44, 26)
        Me.TxtOtherChargeTaxAmount.TabIndex = 67
        Me.TxtOtherChargeTaxAmount.TabStop = False
        Me.TxtOtherChargeTaxAmount.Text = "0"
        Me.TxtOtherChargeTaxAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOtherChargeTax
        '
        Me.TxtOtherChargeTax.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtherChargeTax.Location = New System.Drawing.Point(282, 1)
        Me.TxtOtherChargeTax.Name = "TxtOtherChargeTax"
        Me.TxtOtherChargeTax.ReadOnly = True
        Me.TxtOtherChargeTax.Size = New System.Drawing.Size(37, 26)
        Me.TxtOtherChargeTax.TabIndex = 66
        Me.TxtOtherChargeTax.TabStop = False
        Me.TxtOtherChargeTax.Text = "0"
        '
        'CmbOtherCharge
        '
        Me.CmbOtherCharge.BackColor = System.Drawing.Color.White
        Me.CmbOtherCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOtherCharge.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOtherCharge.FormattingEnabled = True
        Me.CmbOtherCharge.Location = New System.Drawing.Point(53, 1)
        Me.CmbOtherCharge.Name = "CmbOtherCharge"
        Me.CmbOtherCharge.Size = New System.Drawing.Size(228, 26)
        Me.CmbOtherCharge.TabIndex = 14
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(-2, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 18)
        Me.Label30.TabIndex = 65
        Me.Label30.Text = "Other:"
        '
        'TxtOtherChargeAmont
        '
        Me.TxtOtherChargeAmont.BackColor = System.Drawing.Color.LemonChiffon
        Me.TxtOtherChargeAmont.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtherChargeAmont.Location = New System.Drawing.Point(425, 1)
        Me.TxtOtherChargeAmont.Name = "TxtOtherChargeAmont"
        Me.TxtOtherChargeAmont.ReadOnly = True
        Me.TxtOtherChargeAmont.Size = New System.Drawing.Size(73, 26)
        Me.TxtOtherChargeAmont.TabIndex = 64
        Me.TxtOtherChargeAmont.TabStop = False
        Me.TxtOtherChargeAmont.Text = "0"
        Me.TxtOtherChargeAmont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGlassAmount
        '
        Me.TxtGlassAmount.BackColor = System.Drawing.Color.LemonChiffon
        Me.TxtGlassAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGlassAmount.Location = New System.Drawing.Point(425, 28)
        Me.TxtGlassAmount.Name = "TxtGlassAmount"
        Me.TxtGlassAmount.ReadOnly = True
        Me.TxtGlassAmount.Size = New System.Drawing.Size(73, 26)
        Me.TxtGlassAmount.TabIndex = 28
        Me.TxtGlassAmount.TabStop = False
        Me.TxtGlassAmount.Text = "0"
        Me.TxtGlassAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFrameAmount
        '
        Me.TxtFrameAmount.BackColor = System.Drawing.Color.LemonChiffon
        Me.TxtFrameAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFrameAmount.Location = New System.Drawing.Point(425, 55)
        Me.TxtFrameAmount.Name = "TxtFrameAmount"
        Me.TxtFrameAmount.ReadOnly = True
        Me.TxtFrameAmount.Size = New System.Drawing.Size(73, 26)
        Me.TxtFrameAmount.TabIndex = 27
        Me.TxtFrameAmount.TabStop = False
        Me.TxtFrameAmount.Text = "0"
        Me.TxtFrameAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbGlass
        '
        Me.CmbGlass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbGlass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbGlass.BackColor = System.Drawing.Color.White
        Me.CmbGlass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGlass.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGlass.FormattingEnabled = True
        Me.CmbGlass.Location = New System.Drawing.Point(53, 28)
        Me.CmbGlass.Name = "CmbGlass"
        Me.CmbGlass.Size = New System.Drawing.Size(228, 26)
        Me.CmbGlass.TabIndex = 15
        '
        'CmbFrame
        '
        Me.CmbFrame.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbFrame.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFrame.BackColor = System.Drawing.Color.White
        Me.CmbFrame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFrame.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFrame.FormattingEnabled = True
        Me.CmbFrame.Location = New System.Drawing.Point(53, 55)
        Me.CmbFrame.MaxDropDownItems = 15
        Me.CmbFrame.Name = "CmbFrame"
        Me.CmbFrame.Size = New System.Drawing.Size(228, 26)
        Me.CmbFrame.Sorted = True
        Me.CmbFrame.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(-2, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 18)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Glass:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(-1, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 18)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Frame:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(327, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 18)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "Fitted :"
        '
        'Cmb_fitted
        '
        Me.Cmb_fitted.BackColor = System.Drawing.Color.White
        Me.Cmb_fitted.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_fitted.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_fitted.FormattingEnabled = True
        Me.Cmb_fitted.Items.AddRange(New Object() {"Yes", "No"})
        Me.Cmb_fitted.Location = New System.Drawing.Point(382, 14)
        Me.Cmb_fitted.Name = "Cmb_fitted"
        Me.Cmb_fitted.Size = New System.Drawing.Size(97, 26)
        Me.Cmb_fitted.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TxtLeftEyeGlassAmount)
        Me.Panel1.Controls.Add(Me.TxtRightEyeGlassAmount)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.TxtInstruction)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Location = New System.Drawing.Point(1, 208)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(828, 113)
        Me.Panel1.TabIndex = 19
        '
        'TxtLeftEyeGlassAmount
        '
        Me.TxtLeftEyeGlassAmount.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLeftEyeGlassAmount.Location = New System.Drawing.Point(651, 85)
        Me.TxtLeftEyeGlassAmount.Name = "TxtLeftEyeGlassAmount"
        Me.TxtLeftEyeGlassAmount.ReadOnly = True
        Me.TxtLeftEyeGlassAmount.Size = New System.Drawing.Size(76, 23)
        Me.TxtLeftEyeGlassAmount.TabIndex = 168
        Me.TxtLeftEyeGlassAmount.TabStop = False
        Me.TxtLeftEyeGlassAmount.Text = "0"
        Me.TxtLeftEyeGlassAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRightEyeGlassAmount
        '
        Me.TxtRightEyeGlassAmount.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRightEyeGlassAmount.Location = New System.Drawing.Point(497, 85)
        Me.TxtRightEyeGlassAmount.Name = "TxtRightEyeGlassAmount"
        Me.TxtRightEyeGlassAmount.ReadOnly = True
        Me.TxtRightEyeGlassAmount.Size = New System.Drawing.Size(74, 23)
        Me.TxtRightEyeGlassAmount.TabIndex = 167
        Me.TxtRightEyeGlassAmount.TabStop = False
        Me.TxtRightEyeGlassAmount.Text = "0"
        Me.TxtRightEyeGlassAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(415, 86)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 18)
        Me.Label29.TabIndex = 166
        Me.Label29.Text = "RE Amount:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(3, 35)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 18)
        Me.Label47.TabIndex = 164
        Me.Label47.Text = "Distance:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(3, 58)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(45, 18)
        Me.Label46.TabIndex = 163
        Me.Label46.Text = "Near :"
        '
        'TxtInstruction
        '
        Me.TxtInstruction.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtInstruction.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInstruction.Location = New System.Drawing.Point(88, 85)
        Me.TxtInstruction.MaxLength = 50
        Me.TxtInstruction.Name = "TxtInstruction"
        Me.TxtInstruction.Size = New System.Drawing.Size(317, 23)
        Me.TxtInstruction.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 18)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Instruction:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.CmbLEDisSph)
        Me.GroupBox4.Controls.Add(Me.CmbLENearSph)
        Me.GroupBox4.Controls.Add(Me.CmbLEAxis)
        Me.GroupBox4.Controls.Add(Me.CmbLECyl)
        Me.GroupBox4.Controls.Add(Me.CmbLENearVision)
        Me.GroupBox4.Controls.Add(Me.CmbLEDisVision)
        Me.GroupBox4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(406, -3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 87)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Left Eye"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(254, 19)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(52, 18)
        Me.Label39.TabIndex = 158
        Me.Label39.Text = "VISION"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(184, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(36, 18)
        Me.Label38.TabIndex = 157
        Me.Label38.Text = "AXIS"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(107, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(30, 18)
        Me.Label37.TabIndex = 156
        Me.Label37.Text = "CYL"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(28, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 18)
        Me.Label34.TabIndex = 57
        Me.Label34.Text = "SPH"
        '
        'CmbLEDisSph
        '
        Me.CmbLEDisSph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbLEDisSph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLEDisSph.BackColor = System.Drawing.Color.White
        Me.CmbLEDisSph.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLEDisSph.FormattingEnabled = True
        Me.CmbLEDisSph.Location = New System.Drawing.Point(13, 38)
        Me.CmbLEDisSph.MaxDropDownItems = 15
        Me.CmbLEDisSph.Name = "CmbLEDisSph"
        Me.CmbLEDisSph.Size = New System.Drawing.Size(76, 22)
        Me.CmbLEDisSph.Sorted = True
        Me.CmbLEDisSph.TabIndex = 28
        '
        'CmbLENearSph
        '
        Me.CmbLENearSph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbLENearSph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLENearSph.BackColor = System.Drawing.Color.White
        Me.CmbLENearSph.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLENearSph.FormattingEnabled = True
        Me.CmbLENearSph.Location = New System.Drawing.Point(13, 61)
        Me.CmbLENearSph.MaxDropDownItems = 15
        Me.CmbLENearSph.Name = "CmbLENearSph"
        Me.CmbLENearSph.Size = New System.Drawing.Size(76, 22)
        Me.CmbLENearSph.Sorted = True
        Me.CmbLENearSph.TabIndex = 29
        '
        'CmbLEAxis
        '
        Me.CmbLEAxis.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbLEAxis.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLEAxis.BackColor = System.Drawing.Color.White
        Me.CmbLEAxis.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLEAxis.FormattingEnabled = True
        Me.CmbLEAxis.Location = New System.Drawing.Point(168, 38)
        Me.CmbLEAxis.MaxDropDownItems = 15
        Me.CmbLEAxis.Name = "CmbLEAxis"
        Me.CmbLEAxis.Size = New System.Drawing.Size(76, 22)
        Me.CmbLEAxis.TabIndex = 31
        '
        'CmbLECyl
        '
        Me.CmbLECyl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbLECyl.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLECyl.BackColor = System.Drawing.Color.White
        Me.CmbLECyl.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLECyl.FormattingEnabled = True
        Me.CmbLECyl.Location = New System.Drawing.Point(91, 38)
        Me.CmbLECyl.MaxDropDownItems = 15
        Me.CmbLECyl.Name = "CmbLECyl"
        Me.CmbLECyl.Size = New System.Drawing.Size(76, 22)
        Me.CmbLECyl.TabIndex = 30
        '
        'CmbLENearVision
        '
        Me.CmbLENearVision.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbLENearVision.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLENearVision.BackColor = System.Drawing.Color.White
        Me.CmbLENearVision.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLENearVision.FormattingEnabled = True
        Me.CmbLENearVision.Location = New System.Drawing.Point(245, 61)
        Me.CmbLENearVision.MaxDropDownItems = 15
        Me.CmbLENearVision.Name = "CmbLENearVision"
        Me.CmbLENearVision.Size = New System.Drawing.Size(76, 22)
        Me.CmbLENearVision.Sorted = True
        Me.CmbLENearVision.TabIndex = 33
        '
        'CmbLEDisVision
        '
        Me.CmbLEDisVision.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbLEDisVision.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLEDisVision.BackColor = System.Drawing.Color.White
        Me.CmbLEDisVision.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLEDisVision.FormattingEnabled = True
        Me.CmbLEDisVision.Location = New System.Drawing.Point(245, 38)
        Me.CmbLEDisVision.MaxDropDownItems = 15
        Me.CmbLEDisVision.Name = "CmbLEDisVision"
        Me.CmbLEDisVision.Size = New System.Drawing.Size(76, 22)
        Me.CmbLEDisVision.Sorted = True
        Me.CmbLEDisVision.TabIndex = 32
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.CmbREDisSph)
        Me.GroupBox2.Controls.Add(Me.CmbRENearSph)
        Me.GroupBox2.Controls.Add(Me.CmbREAxis)
        Me.GroupBox2.Controls.Add(Me.CmbRECyl)
        Me.GroupBox2.Controls.Add(Me.CmbRENearVision)
        Me.GroupBox2.Controls.Add(Me.CmbREDisVision)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(88, -3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(317, 87)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Right Eye"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(242, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 18)
        Me.Label42.TabIndex = 162
        Me.Label42.Text = "VISION"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(177, 19)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(36, 18)
        Me.Label43.TabIndex = 161
        Me.Label43.Text = "AXIS"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(93, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 18)
        Me.Label44.TabIndex = 160
        Me.Label44.Text = "CYL"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(22, 19)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(32, 18)
        Me.Label45.TabIndex = 159
        Me.Label45.Text = "SPH"
        '
        'CmbREDisSph
        '
        Me.CmbREDisSph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbREDisSph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbREDisSph.BackColor = System.Drawing.Color.White
        Me.CmbREDisSph.DropDownWidth = 76
        Me.CmbREDisSph.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbREDisSph.Location = New System.Drawing.Point(2, 38)
        Me.CmbREDisSph.MaxDropDownItems = 15
        Me.CmbREDisSph.Name = "CmbREDisSph"
        Me.CmbREDisSph.Size = New System.Drawing.Size(76, 22)
        Me.CmbREDisSph.Sorted = True
        Me.CmbREDisSph.TabIndex = 21
        '
        'CmbRENearSph
        '
        Me.CmbRENearSph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRENearSph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRENearSph.BackColor = System.Drawing.Color.White
        Me.CmbRENearSph.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRENearSph.FormattingEnabled = True
        Me.CmbRENearSph.Location = New System.Drawing.Point(2, 61)
        Me.CmbRENearSph.MaxDropDownItems = 15
        Me.CmbRENearSph.Name = "CmbRENearSph"
        Me.CmbRENearSph.Size = New System.Drawing.Size(76, 22)
        Me.CmbRENearSph.Sorted = True
        Me.CmbRENearSph.TabIndex = 22
        '
        'CmbREAxis
        '
        Me.CmbREAxis.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbREAxis.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbREAxis.BackColor = System.Drawing.Color.White
        Me.CmbREAxis.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbREAxis.FormattingEnabled = True
        Me.CmbREAxis.Location = New System.Drawing.Point(158, 38)
        Me.CmbREAxis.MaxDropDownItems = 15
        Me.CmbREAxis.Name = "CmbREAxis"
        Me.CmbREAxis.Size = New System.Drawing.Size(76, 22)
        Me.CmbREAxis.TabIndex = 24
        '
        'CmbRECyl
        '
        Me.CmbRECyl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRECyl.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRECyl.BackColor = System.Drawing.Color.White
        Me.CmbRECyl.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRECyl.FormattingEnabled = True
        Me.CmbRECyl.Location = New System.Drawing.Point(80, 38)
        Me.CmbRECyl.MaxDropDownItems = 15
        Me.CmbRECyl.Name = "CmbRECyl"
        Me.CmbRECyl.Size = New System.Drawing.Size(76, 22)
        Me.CmbRECyl.TabIndex = 23
        '
        'CmbRENearVision
        '
        Me.CmbRENearVision.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRENearVision.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRENearVision.BackColor = System.Drawing.Color.White
        Me.CmbRENearVision.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRENearVision.FormattingEnabled = True
        Me.CmbRENearVision.Location = New System.Drawing.Point(236, 61)
        Me.CmbRENearVision.MaxDropDownItems = 15
        Me.CmbRENearVision.Name = "CmbRENearVision"
        Me.CmbRENearVision.Size = New System.Drawing.Size(76, 22)
        Me.CmbRENearVision.Sorted = True
        Me.CmbRENearVision.TabIndex = 26
        '
        'CmbREDisVision
        '
        Me.CmbREDisVision.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbREDisVision.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbREDisVision.BackColor = System.Drawing.Color.White
        Me.CmbREDisVision.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbREDisVision.FormattingEnabled = True
        Me.CmbREDisVision.Location = New System.Drawing.Point(236, 38)
        Me.CmbREDisVision.MaxDropDownItems = 15
        Me.CmbREDisVision.Name = "CmbREDisVision"
        Me.CmbREDisVision.Size = New System.Drawing.Size(76, 22)
        Me.CmbREDisVision.Sorted = True
        Me.CmbREDisVision.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(574, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 18)
        Me.Label12.TabIndex = 165
        Me.Label12.Text = "LE Amount:"
        '
        'Txt_CTime
        '
        Me.Txt_CTime.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CTime.Location = New System.Drawing.Point(291, 322)
        Me.Txt_CTime.Name = "Txt_CTime"
        Me.Txt_CTime.ReadOnly = True
        Me.Txt_CTime.Size = New System.Drawing.Size(116, 26)
        Me.Txt_CTime.TabIndex = 52
        Me.Txt_CTime.TabStop = False
        '
        'Txt_CDate
        '
        Me.Txt_CDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CDate.Location = New System.Drawing.Point(90, 322)
        Me.Txt_CDate.Name = "Txt_CDate"
        Me.Txt_CDate.ReadOnly = True
        Me.Txt_CDate.Size = New System.Drawing.Size(101, 26)
        Me.Txt_CDate.TabIndex = 51
        Me.Txt_CDate.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(4, 324)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(80, 18)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "Order Date:"
        '
        'CmbAuthority
        '
        Me.CmbAuthority.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbAuthority.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAuthority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAuthority.Enabled = False
        Me.CmbAuthority.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAuthority.FormattingEnabled = True
        Me.CmbAuthority.Location = New System.Drawing.Point(511, 376)
        Me.CmbAuthority.Name = "CmbAuthority"
        Me.CmbAuthority.Size = New System.Drawing.Size(203, 26)
        Me.CmbAuthority.Sorted = True
        Me.CmbAuthority.TabIndex = 46
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(418, 379)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 18)
        Me.Label28.TabIndex = 33
        Me.Label28.Text = "Authority:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(206, 325)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 18)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Order Time:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(616, 325)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 18)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "Delivery Time:"
        '
        'CmbSalesMan
        '
        Me.CmbSalesMan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbSalesMan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbSalesMan.BackColor = System.Drawing.Color.White
        Me.CmbSalesMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSalesMan.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSalesMan.FormattingEnabled = True
        Me.CmbSalesMan.Location = New System.Drawing.Point(511, 349)
        Me.CmbSalesMan.Name = "CmbSalesMan"
        Me.CmbSalesMan.Size = New System.Drawing.Size(203, 26)
        Me.CmbSalesMan.TabIndex = 38
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(416, 352)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(75, 18)
        Me.Label51.TabIndex = 140
        Me.Label51.Text = "Sales Man:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(197, 406)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(91, 18)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "(Rs.) Prepaid:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(616, 406)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 18)
        Me.Label31.TabIndex = 31
        Me.Label31.Text = "Net Amount:"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Image = My.Resources.Resources.currency_sign_rupee
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(532, 178)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 36)
        Me.Label19.TabIndex = 148
        Me.Label19.Text = "Total :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnGlassPrescription
        '
        Me.BtnGlassPrescription.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGlassPrescription.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnGlassPrescription.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGlassPrescription.ForeColor = System.Drawing.Color.Black
        Me.BtnGlassPrescription.Location = New System.Drawing.Point(322, 12)
        Me.BtnGlassPrescription.Name = "BtnGlassPrescription"
        Me.BtnGlassPrescription.Size = New System.Drawing.Size(100, 30)
        Me.BtnGlassPrescription.TabIndex = 53
        Me.BtnGlassPrescription.Text = "&Prescription"
        Me.ToolTip1.SetToolTip(Me.BtnGlassPrescription, "go for Glass Prescription Printing")
        Me.BtnGlassPrescription.UseVisualStyleBackColor = False
        '
        'LblTotalCollection
        '
        Me.LblTotalCollection.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblTotalCollection.AutoSize = True
        Me.LblTotalCollection.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalCollection.Location = New System.Drawing.Point(116, 473)
        Me.LblTotalCollection.Name = "LblTotalCollection"
        Me.LblTotalCollection.Size = New System.Drawing.Size(17, 19)
        Me.LblTotalCollection.TabIndex = 138
        Me.LblTotalCollection.Text = "0"
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(5, 472)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(110, 18)
        Me.Label50.TabIndex = 137
        Me.Label50.Text = "Today's Amount:"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(242, 12)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(81, 30)
        Me.Button4.TabIndex = 52
        Me.Button4.Text = "&Delivery"
        Me.ToolTip1.SetToolTip(Me.Button4, "Go To Delivery")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'CmbOpticalShop
        '
        Me.CmbOpticalShop.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbOpticalShop.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbOpticalShop.BackColor = System.Drawing.Color.White
        Me.CmbOpticalShop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOpticalShop.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOpticalShop.FormattingEnabled = True
        Me.CmbOpticalShop.Location = New System.Drawing.Point(106, 1)
        Me.CmbOpticalShop.Name = "CmbOpticalShop"
        Me.CmbOpticalShop.Size = New System.Drawing.Size(189, 26)
        Me.CmbOpticalShop.Sorted = True
        Me.CmbOpticalShop.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(2, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 18)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Optical Shop:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Unifocal", "Bifocal", "Unifocal", "Bifocal", "Unifocal", "Bifocal", "Unifocal", "Bifocal", "Unifocal", "Bifocal", "Unifocal", "Bifocal", "Unifocal", "Bifocal", "Unifocal", "Bifocal"})
        Me.ComboBox1.Location = New System.Drawing.Point(156, 174)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(146, 23)
        Me.ComboBox1.TabIndex = 22
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(67, 174)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(50, 19)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "Lance"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(69, 143)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(81, 19)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "Instruction"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(237, 98)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(77, 34)
        Me.TextBox3.TabIndex = 19
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(237, 58)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(77, 34)
        Me.TextBox4.TabIndex = 18
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(2, 58)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(77, 34)
        Me.TextBox5.TabIndex = 17
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(163, 58)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(68, 74)
        Me.TextBox12.TabIndex = 16
        Me.TextBox12.TabStop = False
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(83, 58)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(74, 74)
        Me.TextBox13.TabIndex = 15
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(248, 25)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(53, 22)
        Me.TextBox14.TabIndex = 14
        Me.TextBox14.Text = "Vision"
        '
        'TextBox17
        '
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(168, 25)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(53, 22)
        Me.TextBox17.TabIndex = 13
        Me.TextBox17.Text = "Axis"
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(93, 25)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(53, 22)
        Me.TextBox18.TabIndex = 12
        Me.TextBox18.Text = "CYL"
        '
        'TextBox19
        '
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(6, 25)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(53, 22)
        Me.TextBox19.TabIndex = 11
        Me.TextBox19.Text = "SPH"
        '
        'TextBox20
        '
        Me.TextBox20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(1, 96)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(69, 34)
        Me.TextBox20.TabIndex = 16
        Me.TextBox20.Text = "Near"
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(1, 59)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(69, 34)
        Me.TextBox21.TabIndex = 15
        Me.TextBox21.Text = "Distance"
        '
        'GroupBox6
        '
        Me.GroupBox6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(71, -1)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(317, 140)
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Right Eye"
        '
        'TextBox22
        '
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(2, 98)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(77, 34)
        Me.TextBox22.TabIndex = 20
        '
        'TextBox24
        '
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(237, 98)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(77, 34)
        Me.TextBox24.TabIndex = 19
        '
        'TextBox25
        '
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(237, 58)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(77, 34)
        Me.TextBox25.TabIndex = 18
        '
        'TextBox26
        '
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(2, 58)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(77, 34)
        Me.TextBox26.TabIndex = 17
        '
        'TextBox30
        '
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.Location = New System.Drawing.Point(163, 58)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(68, 74)
        Me.TextBox30.TabIndex = 16
        '
        'TextBox31
        '
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.Location = New System.Drawing.Point(83, 58)
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(74, 74)
        Me.TextBox31.TabIndex = 15
        '
        'TextBox32
        '
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.Location = New System.Drawing.Point(248, 25)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(53, 22)
        Me.TextBox32.TabIndex = 14
        Me.TextBox32.Text = "Vision"
        '
        'TextBox33
        '
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.Location = New System.Drawing.Point(168, 25)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(53, 22)
        Me.TextBox33.TabIndex = 13
        Me.TextBox33.Text = "Axis"
        '
        'TextBox34
        '
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox34.Location = New System.Drawing.Point(93, 25)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(53, 22)
        Me.TextBox34.TabIndex = 12
        Me.TextBox34.Text = "CYL"
        '
        'TextBox35
        '
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox35.Location = New System.Drawing.Point(6, 25)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(53, 22)
        Me.TextBox35.TabIndex = 11
        Me.TextBox35.Text = "SPH"
        '
        'PnlTop
        '
        Me.PnlTop.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PnlTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlTop.Controls.Add(Me.Label13)
        Me.PnlTop.Controls.Add(Me.Txt_IPANo)
        Me.PnlTop.Controls.Add(Me.CmbPatientType)
        Me.PnlTop.Controls.Add(Me.Label7)
        Me.PnlTop.Controls.Add(Me.Txt_RegNo)
        Me.PnlTop.Controls.Add(Me.CmbOpticalShop)
        Me.PnlTop.Controls.Add(Me.Label1)
        Me.PnlTop.Location = New System.Drawing.Point(9, 1)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(832, 30)
        Me.PnlTop.TabIndex = 0
        '
        'Txt_IPANo
        '
        Me.Txt_IPANo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_IPANo.Enabled = False
        Me.Txt_IPANo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IPANo.Location = New System.Drawing.Point(635, 1)
        Me.Txt_IPANo.MaxLength = 15
        Me.Txt_IPANo.Name = "Txt_IPANo"
        Me.Txt_IPANo.Size = New System.Drawing.Size(194, 26)
        Me.Txt_IPANo.TabIndex = 4
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox3.Controls.Add(Me.Btn_Reprint)
        Me.GroupBox3.Controls.Add(Me.BtnGlassPrescription)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.BtnClear)
        Me.GroupBox3.Controls.Add(Me.Btn_Save)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(337, 455)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(504, 44)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.TabStop = False
        '
        'LblBooking
        '
        Me.LblBooking.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblBooking.AutoSize = True
        Me.LblBooking.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBooking.Location = New System.Drawing.Point(288, 473)
        Me.LblBooking.Name = "LblBooking"
        Me.LblBooking.Size = New System.Drawing.Size(17, 19)
        Me.LblBooking.TabIndex = 140
        Me.LblBooking.Text = "0"
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(220, 472)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(62, 18)
        Me.Label53.TabIndex = 139
        Me.Label53.Text = "Booking:"
        '
        'Patient_Registration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Button3
        Me.ClientSize = New System.Drawing.Size(851, 499)
        Me.Controls.Add(Me.LblBooking)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.PnlTop)
        Me.Controls.Add(Me.LblTotalCollection)
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.GroupBox3)
        Me.MaximizeBox = False
        Me.Name = "Patient_Registration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ORDER BOOKING"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.PnlDetail.ResumeLayout(False)
        Me.PnlDetail.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Discount.ResumeLayout(False)
        Me.GroupBox_Discount.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
