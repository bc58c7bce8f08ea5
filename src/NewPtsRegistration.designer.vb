Partial Class NewPtsRegistration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewPtsRegistration))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbPatientType = New System.Windows.Forms.ComboBox
        Me.CmbPatientCategory = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PanelCampReferralValue = New System.Windows.Forms.Panel
        Me.DGVCampReferralValue = New System.Windows.Forms.DataGridView
        Me.ColCampCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCampName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCampDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRefDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRefFrom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRefTo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.GRBCampDetails = New System.Windows.Forms.GroupBox
        Me.DGVCampDetails = New System.Windows.Forms.DataGridView
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnSearch = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.DTPCampDate = New System.Windows.Forms.DateTimePicker
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.RDBMale = New System.Windows.Forms.RadioButton
        Me.RDBFemale = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TxtEmailID = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtPhoneNo = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.MTxtMobileNo = New System.Windows.Forms.MaskedTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CmbCountry = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.CmbState = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.CmbDistrick = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.CmbBlock = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.DTPDOB = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.MTxtAge = New System.Windows.Forms.MaskedTextBox
        Me.MTxtPinCode = New System.Windows.Forms.MaskedTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtTaluck = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtLocality = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtDoor = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtNOK = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtPatientName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtVillage = New System.Windows.Forms.TextBox
        Me.LblFeesAmount = New System.Windows.Forms.Label
        Me.CmbIDProof = New System.Windows.Forms.ComboBox
        Me.TxtIdNo = New System.Windows.Forms.TextBox
        Me.LblIDNo = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnLastPrint = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnReprint = New System.Windows.Forms.Button
        Me.BtnRecall = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.LblVillage = New System.Windows.Forms.Label
        Me.GRBReferralDetails = New System.Windows.Forms.GroupBox
        Me.BtnReferClose = New System.Windows.Forms.Button
        Me.BtnReferOk = New System.Windows.Forms.Button
        Me.CmbReferTo = New System.Windows.Forms.ComboBox
        Me.CmbReferFrom = New System.Windows.Forms.ComboBox
        Me.DTPReferDate = New System.Windows.Forms.DateTimePicker
        Me.TxtReferenceNo = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.TxtMessage = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RDBReferral = New System.Windows.Forms.RadioButton
        Me.RDBNormal = New System.Windows.Forms.RadioButton
        Me.ChkAadharStatus = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.PanelCampReferralValue.SuspendLayout()
        CType(Me.DGVCampReferralValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GRBCampDetails.SuspendLayout()
        CType(Me.DGVCampDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GRBReferralDetails.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(2, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(797, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "New Patient Registration"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.CmbPatientType)
        Me.Panel1.Controls.Add(Me.CmbPatientCategory)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Location = New System.Drawing.Point(2, 81)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(797, 34)
        Me.Panel1.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(556, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Normal/Refer:"
        '
        'CmbPatientType
        '
        Me.CmbPatientType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Location = New System.Drawing.Point(334, 3)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(220, 26)
        Me.CmbPatientType.TabIndex = 1
        '
        'CmbPatientCategory
        '
        Me.CmbPatientCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientCategory.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPatientCategory.FormattingEnabled = True
        Me.CmbPatientCategory.Location = New System.Drawing.Point(100, 2)
        Me.CmbPatientCategory.Name = "CmbPatientCategory"
        Me.CmbPatientCategory.Size = New System.Drawing.Size(173, 26)
        Me.CmbPatientCategory.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(272, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Pt's Type:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 18)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Pt's Category:"
        '
        'PanelCampReferralValue
        '
        Me.PanelCampReferralValue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelCampReferralValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCampReferralValue.Controls.Add(Me.DGVCampReferralValue)
        Me.PanelCampReferralValue.Location = New System.Drawing.Point(2, 35)
        Me.PanelCampReferralValue.Name = "PanelCampReferralValue"
        Me.PanelCampReferralValue.Size = New System.Drawing.Size(797, 45)
        Me.PanelCampReferralValue.TabIndex = 2
        '
        'DGVCampReferralValue
        '
        Me.DGVCampReferralValue.AllowUserToAddRows = False
        Me.DGVCampReferralValue.AllowUserToDeleteRows = False
        Me.DGVCampReferralValue.AllowUserToOrderColumns = True
        Me.DGVCampReferralValue.AllowUserToResizeRows = False
        Me.DGVCampReferralValue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DGVCampReferralValue.BackgroundColor = System.Drawing.Color.White
        Me.DGVCampReferralValue.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVCampReferralValue.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVCampReferralValue.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVCampReferralValue.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCampCode, Me.ColCampName, Me.ColCampDate, Me.ColRefNo, Me.ColRefDate, Me.ColRefFrom, Me.ColRefTo})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVCampReferralValue.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGVCampReferralValue.Location = New System.Drawing.Point(0, 0)
        Me.DGVCampReferralValue.Name = "DGVCampReferralValue"
        Me.DGVCampReferralValue.ReadOnly = True
        Me.DGVCampReferralValue.RowHeadersVisible = False
        Me.DGVCampReferralValue.RowTemplate.Height = 21
        Me.DGVCampReferralValue.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGVCampReferralValue.Size = New System.Drawing.Size(795, 46)
        Me.DGVCampReferralValue.TabIndex = 0
        Me.DGVCampReferralValue.TabStop = False
        '
        'ColCampCode
        '
        Me.ColCampCode.HeaderText = "CampCode"
        Me.ColCampCode.Name = "ColCampCode"
        Me.ColCampCode.ReadOnly = True
        '
        'ColCampName
        '
        Me.ColCampName.HeaderText = "Camp_Name"
        Me.ColCampName.Name = "ColCampName"
        Me.ColCampName.ReadOnly = True
        Me.ColCampName.Width = 150
        '
        'ColCampDate
        '
        Me.ColCampDate.HeaderText = "CampDate"
        Me.ColCampDate.Name = "ColCampDate"
        Me.ColCampDate.ReadOnly = True
        Me.ColCampDate.Width = 70
        '
        'ColRefNo
        '
        Me.ColRefNo.HeaderText = "ReferanceNo"
        Me.ColRefNo.Name = "ColRefNo"
        Me.ColRefNo.ReadOnly = True
        '
        'ColRefDate
        '
        Me.ColRefDate.HeaderText = "RefDate"
        Me.ColRefDate.Name = "ColRefDate"
        Me.ColRefDate.ReadOnly = True
        Me.ColRefDate.Width = 70
        '
        'ColRefFrom
        '
        Me.ColRefFrom.HeaderText = "Refer_From"
        Me.ColRefFrom.Name = "ColRefFrom"
        Me.ColRefFrom.ReadOnly = True
        Me.ColRefFrom.Width = 200
        '
        'ColRefTo
        '
        Me.ColRefTo.HeaderText = "Refer_To"
        Me.ColRefTo.Name = "ColRefTo"
        Me.ColRefTo.ReadOnly = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ChkAadharStatus)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.GRBCampDetails)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.TxtEmailID)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.TxtPhoneNo)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.MTxtMobileNo)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.CmbCountry)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.CmbState)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.CmbDistrick)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.CmbBlock)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.DTPDOB)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.MTxtAge)
        Me.Panel3.Controls.Add(Me.MTxtPinCode)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.TxtTaluck)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.TxtLocality)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.TxtDoor)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.TxtNOK)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.TxtPatientName)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.TxtVillage)
        Me.Panel3.Controls.Add(Me.LblFeesAmount)
        Me.Panel3.Controls.Add(Me.CmbIDProof)
        Me.Panel3.Controls.Add(Me.TxtIdNo)
        Me.Panel3.Controls.Add(Me.LblIDNo)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.LblVillage)
        Me.Panel3.Location = New System.Drawing.Point(2, 116)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(797, 288)
        Me.Panel3.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(9, 251)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 30)
        Me.Button1.TabIndex = 50
        Me.Button1.Text = "Check"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click for Close Window")
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'GRBCampDetails
        '
        Me.GRBCampDetails.BackColor = System.Drawing.Color.White
        Me.GRBCampDetails.Controls.Add(Me.DGVCampDetails)
        Me.GRBCampDetails.Controls.Add(Me.BtnClose)
        Me.GRBCampDetails.Controls.Add(Me.BtnOk)
        Me.GRBCampDetails.Controls.Add(Me.BtnSearch)
        Me.GRBCampDetails.Controls.Add(Me.Label23)
        Me.GRBCampDetails.Controls.Add(Me.DTPCampDate)
        Me.GRBCampDetails.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBCampDetails.Location = New System.Drawing.Point(100, 29)
        Me.GRBCampDetails.Name = "GRBCampDetails"
        Me.GRBCampDetails.Size = New System.Drawing.Size(692, 215)
        Me.GRBCampDetails.TabIndex = 43
        Me.GRBCampDetails.TabStop = False
        Me.GRBCampDetails.Text = "Camp Details:"
        Me.GRBCampDetails.Visible = False
        '
        'DGVCampDetails
        '
        Me.DGVCampDetails.AllowUserToAddRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DGVCampDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGVCampDetails.BackgroundColor = System.Drawing.Color.White
        Me.DGVCampDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVCampDetails.Location = New System.Drawing.Point(3, 40)
        Me.DGVCampDetails.Name = "DGVCampDetails"
        Me.DGVCampDetails.ReadOnly = True
        Me.DGVCampDetails.RowTemplate.Height = 18
        Me.DGVCampDetails.Size = New System.Drawing.Size(689, 171)
        Me.DGVCampDetails.TabIndex = 4
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(421, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(72, 28)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(350, 10)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(72, 28)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.Text = "Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnSearch
        '
        Me.BtnSearch.Image = My.Resources.Resources.preview
        Me.BtnSearch.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtnSearch.Location = New System.Drawing.Point(316, 10)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(34, 28)
        Me.BtnSearch.TabIndex = 1
        Me.BtnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BtnSearch, "Search Camp Details")
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(130, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 15)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Camp Date:"
        '
        'DTPCampDate
        '
        Me.DTPCampDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPCampDate.Location = New System.Drawing.Point(203, 11)
        Me.DTPCampDate.Name = "DTPCampDate"
        Me.DTPCampDate.Size = New System.Drawing.Size(112, 26)
        Me.DTPCampDate.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RDBMale)
        Me.Panel4.Controls.Add(Me.RDBFemale)
        Me.Panel4.Location = New System.Drawing.Point(100, 55)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(173, 27)
        Me.Panel4.TabIndex = 8
        '
        'RDBMale
        '
        Me.RDBMale.AutoSize = True
        Me.RDBMale.Checked = True
        Me.RDBMale.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBMale.Location = New System.Drawing.Point(2, 3)
        Me.RDBMale.Name = "RDBMale"
        Me.RDBMale.Size = New System.Drawing.Size(52, 19)
        Me.RDBMale.TabIndex = 7
        Me.RDBMale.TabStop = True
        Me.RDBMale.Text = "Male"
        Me.RDBMale.UseVisualStyleBackColor = True
        '
        'RDBFemale
        '
        Me.RDBFemale.AutoSize = True
        Me.RDBFemale.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBFemale.Location = New System.Drawing.Point(76, 3)
        Me.RDBFemale.Name = "RDBFemale"
        Me.RDBFemale.Size = New System.Drawing.Size(65, 19)
        Me.RDBFemale.TabIndex = 8
        Me.RDBFemale.Text = "Female"
        Me.RDBFemale.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(163, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 14)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "(YYY/MM)"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.currency_sign_rupee
        Me.PictureBox1.Location = New System.Drawing.Point(75, 221)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 39
        Me.PictureBox1.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(38, 222)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 18)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Fees:"
        '
        'TxtEmailID
        '
        Me.TxtEmailID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmailID.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmailID.Location = New System.Drawing.Point(490, 164)
        Me.TxtEmailID.MaxLength = 30
        Me.TxtEmailID.Name = "TxtEmailID"
        Me.TxtEmailID.Size = New System.Drawing.Size(304, 26)
        Me.TxtEmailID.TabIndex = 20
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(430, 166)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 18)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "Email ID:"
        '
        'TxtPhoneNo
        '
        Me.TxtPhoneNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPhoneNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPhoneNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPhoneNo.Location = New System.Drawing.Point(490, 137)
        Me.TxtPhoneNo.MaxLength = 15
        Me.TxtPhoneNo.Name = "TxtPhoneNo"
        Me.TxtPhoneNo.Size = New System.Drawing.Size(304, 26)
        Me.TxtPhoneNo.TabIndex = 19
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(419, 139)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 18)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "Phone No:"
        '
        'MTxtMobileNo
        '
        Me.MTxtMobileNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MTxtMobileNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtMobileNo.Location = New System.Drawing.Point(490, 110)
        Me.MTxtMobileNo.Mask = "0000000000"
        Me.MTxtMobileNo.Name = "MTxtMobileNo"
        Me.MTxtMobileNo.Size = New System.Drawing.Size(304, 26)
        Me.MTxtMobileNo.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(415, 114)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 18)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = "Mobile No:"
        '
        'CmbCountry
        '
        Me.CmbCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCountry.Enabled = False
        Me.CmbCountry.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCountry.FormattingEnabled = True
        Me.CmbCountry.Location = New System.Drawing.Point(490, 82)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Size = New System.Drawing.Size(304, 26)
        Me.CmbCountry.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(431, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 18)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Country:"
        '
        'CmbState
        '
        Me.CmbState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.Enabled = False
        Me.CmbState.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(490, 55)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(304, 26)
        Me.CmbState.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(448, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 18)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "State:"
        '
        'CmbDistrick
        '
        Me.CmbDistrick.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbDistrick.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDistrick.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDistrick.Enabled = False
        Me.CmbDistrick.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDistrick.FormattingEnabled = True
        Me.CmbDistrick.Location = New System.Drawing.Point(490, 28)
        Me.CmbDistrick.Name = "CmbDistrick"
        Me.CmbDistrick.Size = New System.Drawing.Size(304, 26)
        Me.CmbDistrick.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(437, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 18)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "District:"
        '
        'CmbBlock
        '
        Me.CmbBlock.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbBlock.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBlock.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBlock.FormattingEnabled = True
        Me.CmbBlock.Location = New System.Drawing.Point(490, 1)
        Me.CmbBlock.Name = "CmbBlock"
        Me.CmbBlock.Size = New System.Drawing.Size(304, 26)
        Me.CmbBlock.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(448, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 18)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Block:"
        '
        'DTPDOB
        '
        Me.DTPDOB.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPDOB.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPDOB.Location = New System.Drawing.Point(291, 29)
        Me.DTPDOB.Name = "DTPDOB"
        Me.DTPDOB.Size = New System.Drawing.Size(113, 26)
        Me.DTPDOB.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(255, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 18)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "DOB:"
        '
        'MTxtAge
        '
        Me.MTxtAge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MTxtAge.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtAge.Location = New System.Drawing.Point(100, 29)
        Me.MTxtAge.Mask = "000/00/"
        Me.MTxtAge.Name = "MTxtAge"
        Me.MTxtAge.Size = New System.Drawing.Size(63, 26)
        Me.MTxtAge.TabIndex = 5
        '
        'MTxtPinCode
        '
        Me.MTxtPinCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MTxtPinCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtPinCode.Location = New System.Drawing.Point(100, 191)
        Me.MTxtPinCode.Mask = "00000000"
        Me.MTxtPinCode.Name = "MTxtPinCode"
        Me.MTxtPinCode.Size = New System.Drawing.Size(304, 26)
        Me.MTxtPinCode.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(37, 193)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 18)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Pin Code:"
        '
        'TxtTaluck
        '
        Me.TxtTaluck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTaluck.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTaluck.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTaluck.Location = New System.Drawing.Point(100, 164)
        Me.TxtTaluck.MaxLength = 25
        Me.TxtTaluck.Name = "TxtTaluck"
        Me.TxtTaluck.Size = New System.Drawing.Size(304, 26)
        Me.TxtTaluck.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(60, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 18)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Taluk:"
        '
        'TxtLocality
        '
        Me.TxtLocality.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLocality.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLocality.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLocality.Location = New System.Drawing.Point(100, 137)
        Me.TxtLocality.MaxLength = 50
        Me.TxtLocality.Name = "TxtLocality"
        Me.TxtLocality.Size = New System.Drawing.Size(304, 26)
        Me.TxtLocality.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(45, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 18)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Locality:"
        '
        'TxtDoor
        '
        Me.TxtDoor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDoor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDoor.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDoor.Location = New System.Drawing.Point(100, 110)
        Me.TxtDoor.MaxLength = 50
        Me.TxtDoor.Name = "TxtDoor"
        Me.TxtDoor.Size = New System.Drawing.Size(304, 26)
        Me.TxtDoor.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(-3, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 18)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Door No/Street:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(67, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Age:"
        '
        'TxtNOK
        '
        Me.TxtNOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNOK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNOK.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNOK.Location = New System.Drawing.Point(100, 83)
        Me.TxtNOK.MaxLength = 30
        Me.TxtNOK.Name = "TxtNOK"
        Me.TxtNOK.Size = New System.Drawing.Size(304, 26)
        Me.TxtNOK.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(23, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Next of Kin:"
        '
        'TxtPatientName
        '
        Me.TxtPatientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPatientName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPatientName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPatientName.Location = New System.Drawing.Point(100, 2)
        Me.TxtPatientName.MaxLength = 30
        Me.TxtPatientName.Name = "TxtPatientName"
        Me.TxtPatientName.Size = New System.Drawing.Size(304, 26)
        Me.TxtPatientName.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 18)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Patient Name:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(69, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 18)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Sex:"
        '
        'TxtVillage
        '
        Me.TxtVillage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVillage.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVillage.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVillage.Location = New System.Drawing.Point(193, 218)
        Me.TxtVillage.MaxLength = 50
        Me.TxtVillage.Name = "TxtVillage"
        Me.TxtVillage.ReadOnly = True
        Me.TxtVillage.Size = New System.Drawing.Size(211, 26)
        Me.TxtVillage.TabIndex = 45
        Me.TxtVillage.TabStop = False
        Me.TxtVillage.Visible = False
        '
        'LblFeesAmount
        '
        Me.LblFeesAmount.AutoSize = True
        Me.LblFeesAmount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFeesAmount.ForeColor = System.Drawing.Color.Red
        Me.LblFeesAmount.Location = New System.Drawing.Point(96, 223)
        Me.LblFeesAmount.Name = "LblFeesAmount"
        Me.LblFeesAmount.Size = New System.Drawing.Size(17, 19)
        Me.LblFeesAmount.TabIndex = 40
        Me.LblFeesAmount.Text = "0"
        '
        'CmbIDProof
        '
        Me.CmbIDProof.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbIDProof.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIDProof.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIDProof.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIDProof.FormattingEnabled = True
        Me.CmbIDProof.Location = New System.Drawing.Point(490, 191)
        Me.CmbIDProof.Name = "CmbIDProof"
        Me.CmbIDProof.Size = New System.Drawing.Size(304, 26)
        Me.CmbIDProof.TabIndex = 21
        '
        'TxtIdNo
        '
        Me.TxtIdNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIdNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIdNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdNo.Location = New System.Drawing.Point(490, 218)
        Me.TxtIdNo.MaxLength = 30
        Me.TxtIdNo.Name = "TxtIdNo"
        Me.TxtIdNo.Size = New System.Drawing.Size(304, 26)
        Me.TxtIdNo.TabIndex = 22
        '
        'LblIDNo
        '
        Me.LblIDNo.AutoSize = True
        Me.LblIDNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIDNo.Location = New System.Drawing.Point(439, 220)
        Me.LblIDNo.Name = "LblIDNo"
        Me.LblIDNo.Size = New System.Drawing.Size(53, 18)
        Me.LblIDNo.TabIndex = 48
        Me.LblIDNo.Text = "ID No. :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnLastPrint)
        Me.GroupBox1.Controls.Add(Me.BtnExit)
        Me.GroupBox1.Controls.Add(Me.BtnReprint)
        Me.GroupBox1.Controls.Add(Me.BtnRecall)
        Me.GroupBox1.Controls.Add(Me.BtnCancel)
        Me.GroupBox1.Controls.Add(Me.BtnSave)
        Me.GroupBox1.Location = New System.Drawing.Point(100, 242)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(631, 42)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        '
        'BtnLastPrint
        '
        Me.BtnLastPrint.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLastPrint.Location = New System.Drawing.Point(327, 9)
        Me.BtnLastPrint.Name = "BtnLastPrint"
        Me.BtnLastPrint.Size = New System.Drawing.Size(100, 30)
        Me.BtnLastPrint.TabIndex = 25
        Me.BtnLastPrint.Text = "&Last Print"
        Me.BtnLastPrint.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(525, 9)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 30)
        Me.BtnExit.TabIndex = 27
        Me.BtnExit.Text = "E&xit"
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Click for Close Window")
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnReprint
        '
        Me.BtnReprint.Enabled = False
        Me.BtnReprint.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReprint.Location = New System.Drawing.Point(426, 9)
        Me.BtnReprint.Name = "BtnReprint"
        Me.BtnReprint.Size = New System.Drawing.Size(100, 30)
        Me.BtnReprint.TabIndex = 26
        Me.BtnReprint.Text = "Re&print"
        Me.BtnReprint.UseVisualStyleBackColor = True
        '
        'BtnRecall
        '
        Me.BtnRecall.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRecall.Location = New System.Drawing.Point(221, 9)
        Me.BtnRecall.Name = "BtnRecall"
        Me.BtnRecall.Size = New System.Drawing.Size(107, 30)
        Me.BtnRecall.TabIndex = 24
        Me.BtnRecall.Text = "&Recall Address"
        Me.ToolTip1.SetToolTip(Me.BtnRecall, "Click for Recall Last Address")
        Me.BtnRecall.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(122, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 30)
        Me.BtnCancel.TabIndex = 23
        Me.BtnCancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.BtnCancel, "Click for Cancel this Entry")
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnSave.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(23, 9)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 30)
        Me.BtnSave.TabIndex = 22
        Me.BtnSave.Text = "&Save"
        Me.ToolTip1.SetToolTip(Me.BtnSave, "Click for Save Record")
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(430, 194)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 18)
        Me.Label29.TabIndex = 49
        Me.Label29.Text = "ID Proof:"
        '
        'LblVillage
        '
        Me.LblVillage.AutoSize = True
        Me.LblVillage.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVillage.ForeColor = System.Drawing.Color.Blue
        Me.LblVillage.Location = New System.Drawing.Point(139, 223)
        Me.LblVillage.Name = "LblVillage"
        Me.LblVillage.Size = New System.Drawing.Size(55, 18)
        Me.LblVillage.TabIndex = 44
        Me.LblVillage.Text = "Village:"
        Me.LblVillage.Visible = False
        '
        'GRBReferralDetails
        '
        Me.GRBReferralDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GRBReferralDetails.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.GRBReferralDetails.Controls.Add(Me.BtnReferClose)
        Me.GRBReferralDetails.Controls.Add(Me.BtnReferOk)
        Me.GRBReferralDetails.Controls.Add(Me.CmbReferTo)
        Me.GRBReferralDetails.Controls.Add(Me.CmbReferFrom)
        Me.GRBReferralDetails.Controls.Add(Me.DTPReferDate)
        Me.GRBReferralDetails.Controls.Add(Me.TxtReferenceNo)
        Me.GRBReferralDetails.Controls.Add(Me.Label27)
        Me.GRBReferralDetails.Controls.Add(Me.Label26)
        Me.GRBReferralDetails.Controls.Add(Me.Label25)
        Me.GRBReferralDetails.Controls.Add(Me.Label24)
        Me.GRBReferralDetails.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRBReferralDetails.Location = New System.Drawing.Point(477, 122)
        Me.GRBReferralDetails.Name = "GRBReferralDetails"
        Me.GRBReferralDetails.Size = New System.Drawing.Size(318, 147)
        Me.GRBReferralDetails.TabIndex = 5
        Me.GRBReferralDetails.TabStop = False
        Me.GRBReferralDetails.Text = "Referral Detail:"
        Me.GRBReferralDetails.Visible = False
        '
        'BtnReferClose
        '
        Me.BtnReferClose.Location = New System.Drawing.Point(171, 115)
        Me.BtnReferClose.Name = "BtnReferClose"
        Me.BtnReferClose.Size = New System.Drawing.Size(75, 28)
        Me.BtnReferClose.TabIndex = 5
        Me.BtnReferClose.Text = "Close"
        Me.BtnReferClose.UseVisualStyleBackColor = True
        '
        'BtnReferOk
        '
        Me.BtnReferOk.Location = New System.Drawing.Point(93, 115)
        Me.BtnReferOk.Name = "BtnReferOk"
        Me.BtnReferOk.Size = New System.Drawing.Size(75, 28)
        Me.BtnReferOk.TabIndex = 4
        Me.BtnReferOk.Text = "Refer"
        Me.BtnReferOk.UseVisualStyleBackColor = True
        '
        'CmbReferTo
        '
        Me.CmbReferTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbReferTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbReferTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbReferTo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbReferTo.FormattingEnabled = True
        Me.CmbReferTo.Location = New System.Drawing.Point(95, 86)
        Me.CmbReferTo.Name = "CmbReferTo"
        Me.CmbReferTo.Size = New System.Drawing.Size(207, 23)
        Me.CmbReferTo.TabIndex = 3
        '
        'CmbReferFrom
        '
        Me.CmbReferFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbReferFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbReferFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbReferFrom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbReferFrom.FormattingEnabled = True
        Me.CmbReferFrom.Location = New System.Drawing.Point(94, 64)
        Me.CmbReferFrom.Name = "CmbReferFrom"
        Me.CmbReferFrom.Size = New System.Drawing.Size(208, 22)
        Me.CmbReferFrom.TabIndex = 2
        '
        'DTPReferDate
        '
        Me.DTPReferDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPReferDate.Location = New System.Drawing.Point(95, 40)
        Me.DTPReferDate.Name = "DTPReferDate"
        Me.DTPReferDate.Size = New System.Drawing.Size(207, 23)
        Me.DTPReferDate.TabIndex = 1
        '
        'TxtReferenceNo
        '
        Me.TxtReferenceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtReferenceNo.Location = New System.Drawing.Point(95, 16)
        Me.TxtReferenceNo.MaxLength = 20
        Me.TxtReferenceNo.Name = "TxtReferenceNo"
        Me.TxtReferenceNo.Size = New System.Drawing.Size(207, 23)
        Me.TxtReferenceNo.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(27, 89)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 15)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Refered To:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(10, 66)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(87, 15)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Refered From:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(13, 43)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 15)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Refered Date:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(11, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(86, 15)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Reference No:"
        '
        'TxtMessage
        '
        Me.TxtMessage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TxtMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtMessage.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMessage.ForeColor = System.Drawing.Color.Green
        Me.TxtMessage.Location = New System.Drawing.Point(2, 407)
        Me.TxtMessage.MaxLength = 500
        Me.TxtMessage.Multiline = True
        Me.TxtMessage.Name = "TxtMessage"
        Me.TxtMessage.Size = New System.Drawing.Size(797, 53)
        Me.TxtMessage.TabIndex = 13
        Me.TxtMessage.TabStop = False
        Me.TxtMessage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtMessage.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.Controls.Add(Me.RDBReferral)
        Me.Panel2.Controls.Add(Me.RDBNormal)
        Me.Panel2.Location = New System.Drawing.Point(655, 83)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(142, 27)
        Me.Panel2.TabIndex = 2
        '
        'RDBReferral
        '
        Me.RDBReferral.AutoSize = True
        Me.RDBReferral.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBReferral.Location = New System.Drawing.Point(69, 6)
        Me.RDBReferral.Name = "RDBReferral"
        Me.RDBReferral.Size = New System.Drawing.Size(69, 19)
        Me.RDBReferral.TabIndex = 3
        Me.RDBReferral.Text = "Referral"
        Me.RDBReferral.UseVisualStyleBackColor = True
        '
        'RDBNormal
        '
        Me.RDBNormal.AutoSize = True
        Me.RDBNormal.Checked = True
        Me.RDBNormal.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBNormal.Location = New System.Drawing.Point(3, 6)
        Me.RDBNormal.Name = "RDBNormal"
        Me.RDBNormal.Size = New System.Drawing.Size(66, 19)
        Me.RDBNormal.TabIndex = 2
        Me.RDBNormal.TabStop = True
        Me.RDBNormal.Text = "Normal"
        Me.RDBNormal.UseVisualStyleBackColor = True
        '
        'ChkAadharStatus
        '
        Me.ChkAadharStatus.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAadharStatus.ForeColor = System.Drawing.Color.Blue
        Me.ChkAadharStatus.Location = New System.Drawing.Point(737, 250)
        Me.ChkAadharStatus.Name = "ChkAadharStatus"
        Me.ChkAadharStatus.Size = New System.Drawing.Size(61, 33)
        Me.ChkAadharStatus.TabIndex = 112
        Me.ChkAadharStatus.Text = "Aadhar Status"
        Me.ChkAadharStatus.UseVisualStyleBackColor = True
        '
        'NewPtsRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(802, 478)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GRBReferralDetails)
        Me.Controls.Add(Me.TxtMessage)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PanelCampReferralValue)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NewPtsRegistration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Patient Registration"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelCampReferralValue.ResumeLayout(False)
        CType(Me.DGVCampReferralValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GRBCampDetails.ResumeLayout(False)
        Me.GRBCampDetails.PerformLayout()
        CType(Me.DGVCampDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GRBReferralDetails.ResumeLayout(False)
        Me.GRBReferralDetails.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
