Partial Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdmissionAndBilling))
        Me.DGVPatientDetail = New System.Windows.Forms.DataGridView
        Me.ColMrNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIPANo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColNOK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColAgeSex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColAddress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCampCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GrbSurgeryDescription = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DGVSurgertDescription = New System.Windows.Forms.DataGridView
        Me.ColChargeDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColDescriptionAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.OvalShape4 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.DGVAdmittedfor = New System.Windows.Forms.DataGridView
        Me.ColCmbAdmittedfor = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.CMSAdmittedfor = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSAdmittedforAddRow = New System.Windows.Forms.ToolStripMenuItem
        Me.TSAdmittedforRemoveRow = New System.Windows.Forms.ToolStripMenuItem
        Me.LblCounselDetail = New System.Windows.Forms.Label
        Me.GrpbChargeType = New System.Windows.Forms.GroupBox
        Me.CmbChargeHead = New System.Windows.Forms.ComboBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.RdbOPDCharge = New System.Windows.Forms.RadioButton
        Me.RdbAdmissionCharge = New System.Windows.Forms.RadioButton
        Me.RdbAllCharge = New System.Windows.Forms.RadioButton
        Me.CmbChargeType = New System.Windows.Forms.ComboBox
        Me.GrbpChargeDetail = New System.Windows.Forms.GroupBox
        Me.ChkWithoutAadhar = New System.Windows.Forms.CheckBox
        Me.PnlIDProof = New System.Windows.Forms.Panel
        Me.CmbIDProof = New System.Windows.Forms.ComboBox
        Me.TxtIDNo = New System.Windows.Forms.TextBox
        Me.LblIDProof = New System.Windows.Forms.Label
        Me.LblIDNo = New System.Windows.Forms.Label
        Me.GrbRoomDetail = New System.Windows.Forms.GroupBox
        Me.LblMaleFemale = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.LblPackage = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.LblToiletType = New System.Windows.Forms.Label
        Me.LblPatientType = New System.Windows.Forms.Label
        Me.LblFloor = New System.Windows.Forms.Label
        Me.LblRoomNo = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.LblCloseRoomDetail = New System.Windows.Forms.Label
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.OvalShape5 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape6 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape7 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape8 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.LblCheckCashDetail = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TxtDiscountAmount = New System.Windows.Forms.TextBox
        Me.CmbDiscountHead = New System.Windows.Forms.ComboBox
        Me.CmbAdmissionCategory = New System.Windows.Forms.ComboBox
        Me.GrpbFacilityType = New System.Windows.Forms.GroupBox
        Me.BtnFacilityOk = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.DGVFacilityType = New System.Windows.Forms.DataGridView
        Me.CMSRemoveRow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMDeletGridRow = New System.Windows.Forms.ToolStripMenuItem
        Me.TxtAdmissionFees = New System.Windows.Forms.TextBox
        Me.CmbCounter = New System.Windows.Forms.ComboBox
        Me.TxtNetAmount = New System.Windows.Forms.TextBox
        Me.TxtTotalAmount = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.DGVChargeType = New System.Windows.Forms.DataGridView
        Me.ColChargeType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColTypeCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CMSChargeType = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMChargeType = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMChargeDescription = New System.Windows.Forms.ToolStripMenuItem
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblAdmissionCategory = New System.Windows.Forms.Label
        Me.LblDiscountHead = New System.Windows.Forms.Label
        Me.PnlPaymentType = New System.Windows.Forms.Panel
        Me.CmbPaymentMode = New System.Windows.Forms.ComboBox
        Me.LblPaymentMode = New System.Windows.Forms.Label
        Me.CmbAuthority = New System.Windows.Forms.ComboBox
        Me.CmbPaymentType = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnLastPrint = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.CmbAdmittedfor = New System.Windows.Forms.ComboBox
        Me.GrpbAdmissionDetail = New System.Windows.Forms.GroupBox
        Me.CmbPatientType = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CmbPatientStatus = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.CmbIOLPower = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CmbEye = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.LblHoldRoom = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.MTxtBP = New System.Windows.Forms.MaskedTextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.MTxtTensionLE = New System.Windows.Forms.MaskedTextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.MTxtTensionRE = New System.Windows.Forms.MaskedTextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.CmbVisionLE = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.CmbVisionRE = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbStatRE = New System.Windows.Forms.ComboBox
        Me.CmbStatLE = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.DGVAssociatedCondition = New System.Windows.Forms.DataGridView
        Me.ColCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColEye = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCondition = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtnAssociatedCondition = New System.Windows.Forms.Button
        Me.CmbAssociatedCondition = New System.Windows.Forms.ComboBox
        Me.CmbEyeAssociatedCondition = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbRoomType = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.CmbRoomNo = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.LblTotalRoom = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.LblAvailableRoom = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbAadharAuthority = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        CType(Me.DGVPatientDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GrbSurgeryDescription.SuspendLayout()
        CType(Me.DGVSurgertDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVAdmittedfor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSAdmittedfor.SuspendLayout()
        Me.GrpbChargeType.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GrbpChargeDetail.SuspendLayout()
        Me.PnlIDProof.SuspendLayout()
        Me.GrbRoomDetail.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpbFacilityType.SuspendLayout()
        CType(Me.DGVFacilityType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSRemoveRow.SuspendLayout()
        CType(Me.DGVChargeType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSChargeType.SuspendLayout()
        Me.PnlPaymentType.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GrpbAdmissionDetail.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.DGVAssociatedCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGVPatientDetail
        '
        Me.DGVPatientDetail.AllowUserToAddRows = False
        Me.DGVPatientDetail.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPatientDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.DGVPatientDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPatientDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColMrNo, Me.ColIPANo, Me.ColName, Me.ColNOK, Me.ColAgeSex, Me.ColAddress, Me.ColCampCode})
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPatientDetail.DefaultCellStyle = DataGridViewCellStyle28
        Me.DGVPatientDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.DGVPatientDetail.GridColor = System.Drawing.SystemColors.Control
        Me.DGVPatientDetail.Location = New System.Drawing.Point(0, 0)
        Me.DGVPatientDetail.Name = "DGVPatientDetail"
        Me.DGVPatientDetail.ReadOnly = True
        Me.DGVPatientDetail.RowHeadersVisible = False
        Me.DGVPatientDetail.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGVPatientDetail.Size = New System.Drawing.Size(993, 50)
        Me.DGVPatientDetail.TabIndex = 0
        Me.DGVPatientDetail.TabStop = False
        '
        'ColMrNo
        '
        Me.ColMrNo.HeaderText = "Mr. No."
        Me.ColMrNo.Name = "ColMrNo"
        Me.ColMrNo.ReadOnly = True
        '
        'ColIPANo
        '
        Me.ColIPANo.HeaderText = "IPA No."
        Me.ColIPANo.Name = "ColIPANo"
        Me.ColIPANo.ReadOnly = True
        '
        'ColName
        '
        Me.ColName.HeaderText = "Pt's Name"
        Me.ColName.Name = "ColName"
        Me.ColName.ReadOnly = True
        Me.ColName.Width = 190
        '
        'ColNOK
        '
        Me.ColNOK.HeaderText = "Next Of Kin"
        Me.ColNOK.Name = "ColNOK"
        Me.ColNOK.ReadOnly = True
        Me.ColNOK.Width = 190
        '
        'ColAgeSex
        '
        Me.ColAgeSex.HeaderText = "Age-Sex"
        Me.ColAgeSex.Name = "ColAgeSex"
        Me.ColAgeSex.ReadOnly = True
        Me.ColAgeSex.Width = 60
        '
        'ColAddress
        '
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColAddress.DefaultCellStyle = DataGridViewCellStyle29
        Me.ColAddress.HeaderText = "Address"
        Me.ColAddress.Name = "ColAddress"
        Me.ColAddress.ReadOnly = True
        Me.ColAddress.Width = 250
        '
        'ColCampCode
        '
        Me.ColCampCode.HeaderText = "Camp Code"
        Me.ColCampCode.Name = "ColCampCode"
        Me.ColCampCode.ReadOnly = True
        Me.ColCampCode.Width = 120
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GrbSurgeryDescription)
        Me.GroupBox1.Controls.Add(Me.DGVAdmittedfor)
        Me.GroupBox1.Controls.Add(Me.LblCounselDetail)
        Me.GroupBox1.Controls.Add(Me.GrpbChargeType)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.CmbChargeType)
        Me.GroupBox1.Controls.Add(Me.GrbpChargeDetail)
        Me.GroupBox1.Controls.Add(Me.CmbAdmittedfor)
        Me.GroupBox1.Controls.Add(Me.GrpbAdmissionDetail)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(993, 594)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'GrbSurgeryDescription
        '
        Me.GrbSurgeryDescription.BackColor = System.Drawing.Color.White
        Me.GrbSurgeryDescription.Controls.Add(Me.Label9)
        Me.GrbSurgeryDescription.Controls.Add(Me.Label8)
        Me.GrbSurgeryDescription.Controls.Add(Me.DGVSurgertDescription)
        Me.GrbSurgeryDescription.Controls.Add(Me.ShapeContainer1)
        Me.GrbSurgeryDescription.Location = New System.Drawing.Point(6, 48)
        Me.GrbSurgeryDescription.Name = "GrbSurgeryDescription"
        Me.GrbSurgeryDescription.Size = New System.Drawing.Size(473, 298)
        Me.GrbSurgeryDescription.TabIndex = 62
        Me.GrbSurgeryDescription.TabStop = False
        Me.GrbSurgeryDescription.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(127, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(182, 18)
        Me.Label9.TabIndex = 97
        Me.Label9.Text = "Surgery Package Description"
        '
        'Label8
        '
        Me.Label8.Image = My.Resources.Resources.Delete
        Me.Label8.Location = New System.Drawing.Point(451, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 20)
        Me.Label8.TabIndex = 52
        '
        'DGVSurgertDescription
        '
        Me.DGVSurgertDescription.AllowUserToAddRows = False
        Me.DGVSurgertDescription.AllowUserToDeleteRows = False
        Me.DGVSurgertDescription.BackgroundColor = System.Drawing.Color.White
        Me.DGVSurgertDescription.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVSurgertDescription.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColChargeDescription, Me.ColDescriptionAmount})
        Me.DGVSurgertDescription.GridColor = System.Drawing.SystemColors.Control
        Me.DGVSurgertDescription.Location = New System.Drawing.Point(3, 36)
        Me.DGVSurgertDescription.MultiSelect = False
        Me.DGVSurgertDescription.Name = "DGVSurgertDescription"
        Me.DGVSurgertDescription.ReadOnly = True
        Me.DGVSurgertDescription.RowHeadersVisible = False
        Me.DGVSurgertDescription.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSurgertDescription.Size = New System.Drawing.Size(401, 255)
        Me.DGVSurgertDescription.TabIndex = 95
        Me.DGVSurgertDescription.TabStop = False
        '
        'ColChargeDescription
        '
        Me.ColChargeDescription.HeaderText = "Charge Description"
        Me.ColChargeDescription.Name = "ColChargeDescription"
        Me.ColChargeDescription.ReadOnly = True
        Me.ColChargeDescription.Width = 295
        '
        'ColDescriptionAmount
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Red
        Me.ColDescriptionAmount.DefaultCellStyle = DataGridViewCellStyle30
        Me.ColDescriptionAmount.HeaderText = "Amount"
        Me.ColDescriptionAmount.Name = "ColDescriptionAmount"
        Me.ColDescriptionAmount.ReadOnly = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 22)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape4, Me.OvalShape3, Me.OvalShape2, Me.OvalShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(467, 273)
        Me.ShapeContainer1.TabIndex = 96
        Me.ShapeContainer1.TabStop = False
        '
        'OvalShape4
        '
        Me.OvalShape4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape4.Location = New System.Drawing.Point(450, 87)
        Me.OvalShape4.Name = "OvalShape4"
        Me.OvalShape4.Size = New System.Drawing.Size(8, 9)
        '
        'OvalShape3
        '
        Me.OvalShape3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape3.Location = New System.Drawing.Point(440, 74)
        Me.OvalShape3.Name = "OvalShape3"
        Me.OvalShape3.Size = New System.Drawing.Size(10, 12)
        '
        'OvalShape2
        '
        Me.OvalShape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape2.Location = New System.Drawing.Point(423, 60)
        Me.OvalShape2.Name = "OvalShape2"
        Me.OvalShape2.Size = New System.Drawing.Size(15, 17)
        '
        'OvalShape1
        '
        Me.OvalShape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape1.Location = New System.Drawing.Point(403, 40)
        Me.OvalShape1.Name = "OvalShape1"
        Me.OvalShape1.Size = New System.Drawing.Size(21, 22)
        '
        'DGVAdmittedfor
        '
        Me.DGVAdmittedfor.AllowUserToAddRows = False
        Me.DGVAdmittedfor.BackgroundColor = System.Drawing.Color.White
        Me.DGVAdmittedfor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVAdmittedfor.ColumnHeadersVisible = False
        Me.DGVAdmittedfor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCmbAdmittedfor})
        Me.DGVAdmittedfor.ContextMenuStrip = Me.CMSAdmittedfor
        Me.DGVAdmittedfor.Location = New System.Drawing.Point(6, 57)
        Me.DGVAdmittedfor.Name = "DGVAdmittedfor"
        Me.DGVAdmittedfor.RowHeadersVisible = False
        Me.DGVAdmittedfor.RowTemplate.Height = 25
        Me.DGVAdmittedfor.Size = New System.Drawing.Size(471, 78)
        Me.DGVAdmittedfor.TabIndex = 107
        Me.DGVAdmittedfor.TabStop = False
        '
        'ColCmbAdmittedfor
        '
        Me.ColCmbAdmittedfor.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.ColCmbAdmittedfor.HeaderText = "Column1"
        Me.ColCmbAdmittedfor.Name = "ColCmbAdmittedfor"
        Me.ColCmbAdmittedfor.Width = 468
        '
        'CMSAdmittedfor
        '
        Me.CMSAdmittedfor.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMSAdmittedfor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSAdmittedforAddRow, Me.TSAdmittedforRemoveRow})
        Me.CMSAdmittedfor.Name = "CMSAdmittedfor"
        Me.CMSAdmittedfor.Size = New System.Drawing.Size(141, 48)
        '
        'TSAdmittedforAddRow
        '
        Me.TSAdmittedforAddRow.Image = My.Resources.Resources.plus
        Me.TSAdmittedforAddRow.Name = "TSAdmittedforAddRow"
        Me.TSAdmittedforAddRow.Size = New System.Drawing.Size(140, 22)
        Me.TSAdmittedforAddRow.Text = "Add row"
        '
        'TSAdmittedforRemoveRow
        '
        Me.TSAdmittedforRemoveRow.Image = My.Resources.Resources.Close
        Me.TSAdmittedforRemoveRow.Name = "TSAdmittedforRemoveRow"
        Me.TSAdmittedforRemoveRow.Size = New System.Drawing.Size(140, 22)
        Me.TSAdmittedforRemoveRow.Text = "Remove row"
        '
        'LblCounselDetail
        '
        Me.LblCounselDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCounselDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCounselDetail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCounselDetail.ForeColor = System.Drawing.Color.Green
        Me.LblCounselDetail.Location = New System.Drawing.Point(5, 561)
        Me.LblCounselDetail.Name = "LblCounselDetail"
        Me.LblCounselDetail.Size = New System.Drawing.Size(982, 23)
        Me.LblCounselDetail.TabIndex = 106
        Me.LblCounselDetail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrpbChargeType
        '
        Me.GrpbChargeType.Controls.Add(Me.CmbChargeHead)
        Me.GrpbChargeType.Enabled = False
        Me.GrpbChargeType.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpbChargeType.Location = New System.Drawing.Point(720, 2)
        Me.GrpbChargeType.Name = "GrpbChargeType"
        Me.GrpbChargeType.Size = New System.Drawing.Size(254, 55)
        Me.GrpbChargeType.TabIndex = 98
        Me.GrpbChargeType.TabStop = False
        Me.GrpbChargeType.Text = "Charge Head:"
        '
        'CmbChargeHead
        '
        Me.CmbChargeHead.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbChargeHead.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbChargeHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbChargeHead.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbChargeHead.FormattingEnabled = True
        Me.CmbChargeHead.Location = New System.Drawing.Point(4, 24)
        Me.CmbChargeHead.Name = "CmbChargeHead"
        Me.CmbChargeHead.Size = New System.Drawing.Size(245, 26)
        Me.CmbChargeHead.TabIndex = 99
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RdbOPDCharge)
        Me.GroupBox9.Controls.Add(Me.RdbAdmissionCharge)
        Me.GroupBox9.Controls.Add(Me.RdbAllCharge)
        Me.GroupBox9.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(482, 1)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(237, 55)
        Me.GroupBox9.TabIndex = 105
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Charge List:"
        '
        'RdbOPDCharge
        '
        Me.RdbOPDCharge.AutoSize = True
        Me.RdbOPDCharge.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbOPDCharge.Location = New System.Drawing.Point(159, 32)
        Me.RdbOPDCharge.Name = "RdbOPDCharge"
        Me.RdbOPDCharge.Size = New System.Drawing.Size(74, 19)
        Me.RdbOPDCharge.TabIndex = 97
        Me.RdbOPDCharge.Text = "OPD Test"
        Me.RdbOPDCharge.UseVisualStyleBackColor = True
        '
        'RdbAdmissionCharge
        '
        Me.RdbAdmissionCharge.AutoSize = True
        Me.RdbAdmissionCharge.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbAdmissionCharge.Location = New System.Drawing.Point(61, 32)
        Me.RdbAdmissionCharge.Name = "RdbAdmissionCharge"
        Me.RdbAdmissionCharge.Size = New System.Drawing.Size(81, 19)
        Me.RdbAdmissionCharge.TabIndex = 96
        Me.RdbAdmissionCharge.Text = "Admission"
        Me.RdbAdmissionCharge.UseVisualStyleBackColor = True
        '
        'RdbAllCharge
        '
        Me.RdbAllCharge.AutoSize = True
        Me.RdbAllCharge.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbAllCharge.Location = New System.Drawing.Point(4, 32)
        Me.RdbAllCharge.Name = "RdbAllCharge"
        Me.RdbAllCharge.Size = New System.Drawing.Size(39, 19)
        Me.RdbAllCharge.TabIndex = 95
        Me.RdbAllCharge.Text = "All"
        Me.RdbAllCharge.UseVisualStyleBackColor = True
        '
        'CmbChargeType
        '
        Me.CmbChargeType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbChargeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbChargeType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbChargeType.FormattingEnabled = True
        Me.CmbChargeType.Location = New System.Drawing.Point(481, 57)
        Me.CmbChargeType.Name = "CmbChargeType"
        Me.CmbChargeType.Size = New System.Drawing.Size(494, 26)
        Me.CmbChargeType.TabIndex = 100
        '
        'GrbpChargeDetail
        '
        Me.GrbpChargeDetail.Controls.Add(Me.CmbAadharAuthority)
        Me.GrbpChargeDetail.Controls.Add(Me.Label23)
        Me.GrbpChargeDetail.Controls.Add(Me.ChkWithoutAadhar)
        Me.GrbpChargeDetail.Controls.Add(Me.PnlIDProof)
        Me.GrbpChargeDetail.Controls.Add(Me.GrbRoomDetail)
        Me.GrbpChargeDetail.Controls.Add(Me.LblCheckCashDetail)
        Me.GrbpChargeDetail.Controls.Add(Me.PictureBox1)
        Me.GrbpChargeDetail.Controls.Add(Me.TxtDiscountAmount)
        Me.GrbpChargeDetail.Controls.Add(Me.CmbDiscountHead)
        Me.GrbpChargeDetail.Controls.Add(Me.CmbAdmissionCategory)
        Me.GrbpChargeDetail.Controls.Add(Me.GrpbFacilityType)
        Me.GrbpChargeDetail.Controls.Add(Me.TxtAdmissionFees)
        Me.GrbpChargeDetail.Controls.Add(Me.CmbCounter)
        Me.GrbpChargeDetail.Controls.Add(Me.TxtNetAmount)
        Me.GrbpChargeDetail.Controls.Add(Me.TxtTotalAmount)
        Me.GrbpChargeDetail.Controls.Add(Me.Label32)
        Me.GrbpChargeDetail.Controls.Add(Me.Label31)
        Me.GrbpChargeDetail.Controls.Add(Me.Label30)
        Me.GrbpChargeDetail.Controls.Add(Me.DGVChargeType)
        Me.GrbpChargeDetail.Controls.Add(Me.Label6)
        Me.GrbpChargeDetail.Controls.Add(Me.Label5)
        Me.GrbpChargeDetail.Controls.Add(Me.LblAdmissionCategory)
        Me.GrbpChargeDetail.Controls.Add(Me.LblDiscountHead)
        Me.GrbpChargeDetail.Controls.Add(Me.PnlPaymentType)
        Me.GrbpChargeDetail.Controls.Add(Me.GroupBox8)
        Me.GrbpChargeDetail.Location = New System.Drawing.Point(480, 74)
        Me.GrbpChargeDetail.Name = "GrbpChargeDetail"
        Me.GrbpChargeDetail.Size = New System.Drawing.Size(495, 487)
        Me.GrbpChargeDetail.TabIndex = 100
        Me.GrbpChargeDetail.TabStop = False
        '
        'ChkWithoutAadhar
        '
        Me.ChkWithoutAadhar.AutoSize = True
        Me.ChkWithoutAadhar.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkWithoutAadhar.Location = New System.Drawing.Point(260, 379)
        Me.ChkWithoutAadhar.Name = "ChkWithoutAadhar"
        Me.ChkWithoutAadhar.Size = New System.Drawing.Size(104, 18)
        Me.ChkWithoutAadhar.TabIndex = 111
        Me.ChkWithoutAadhar.Text = "&Without Aadhar"
        Me.ChkWithoutAadhar.UseVisualStyleBackColor = True
        Me.ChkWithoutAadhar.Visible = False
        '
        'PnlIDProof
        '
        Me.PnlIDProof.Controls.Add(Me.CmbIDProof)
        Me.PnlIDProof.Controls.Add(Me.TxtIDNo)
        Me.PnlIDProof.Controls.Add(Me.LblIDProof)
        Me.PnlIDProof.Controls.Add(Me.LblIDNo)
        Me.PnlIDProof.Location = New System.Drawing.Point(4, 352)
        Me.PnlIDProof.Name = "PnlIDProof"
        Me.PnlIDProof.Size = New System.Drawing.Size(250, 50)
        Me.PnlIDProof.TabIndex = 103
        '
        'CmbIDProof
        '
        Me.CmbIDProof.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbIDProof.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIDProof.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIDProof.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIDProof.FormattingEnabled = True
        Me.CmbIDProof.Location = New System.Drawing.Point(99, 2)
        Me.CmbIDProof.Name = "CmbIDProof"
        Me.CmbIDProof.Size = New System.Drawing.Size(151, 23)
        Me.CmbIDProof.TabIndex = 103
        '
        'TxtIDNo
        '
        Me.TxtIDNo.BackColor = System.Drawing.Color.White
        Me.TxtIDNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIDNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIDNo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDNo.ForeColor = System.Drawing.Color.Black
        Me.TxtIDNo.Location = New System.Drawing.Point(99, 26)
        Me.TxtIDNo.MaxLength = 30
        Me.TxtIDNo.Name = "TxtIDNo"
        Me.TxtIDNo.Size = New System.Drawing.Size(151, 23)
        Me.TxtIDNo.TabIndex = 104
        Me.TxtIDNo.Visible = False
        '
        'LblIDProof
        '
        Me.LblIDProof.AutoSize = True
        Me.LblIDProof.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIDProof.Location = New System.Drawing.Point(39, 6)
        Me.LblIDProof.Name = "LblIDProof"
        Me.LblIDProof.Size = New System.Drawing.Size(62, 18)
        Me.LblIDProof.TabIndex = 112
        Me.LblIDProof.Text = "ID Proof:"
        '
        'LblIDNo
        '
        Me.LblIDNo.AutoSize = True
        Me.LblIDNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIDNo.Location = New System.Drawing.Point(48, 28)
        Me.LblIDNo.Name = "LblIDNo"
        Me.LblIDNo.Size = New System.Drawing.Size(53, 18)
        Me.LblIDNo.TabIndex = 113
        Me.LblIDNo.Text = "ID No. :"
        Me.LblIDNo.Visible = False
        '
        'GrbRoomDetail
        '
        Me.GrbRoomDetail.BackColor = System.Drawing.Color.White
        Me.GrbRoomDetail.Controls.Add(Me.LblMaleFemale)
        Me.GrbRoomDetail.Controls.Add(Me.Label35)
        Me.GrbRoomDetail.Controls.Add(Me.LblPackage)
        Me.GrbRoomDetail.Controls.Add(Me.Label24)
        Me.GrbRoomDetail.Controls.Add(Me.LblToiletType)
        Me.GrbRoomDetail.Controls.Add(Me.LblPatientType)
        Me.GrbRoomDetail.Controls.Add(Me.LblFloor)
        Me.GrbRoomDetail.Controls.Add(Me.LblRoomNo)
        Me.GrbRoomDetail.Controls.Add(Me.Label33)
        Me.GrbRoomDetail.Controls.Add(Me.Label27)
        Me.GrbRoomDetail.Controls.Add(Me.Label26)
        Me.GrbRoomDetail.Controls.Add(Me.Label25)
        Me.GrbRoomDetail.Controls.Add(Me.LblCloseRoomDetail)
        Me.GrbRoomDetail.Controls.Add(Me.ShapeContainer2)
        Me.GrbRoomDetail.Location = New System.Drawing.Point(1, 37)
        Me.GrbRoomDetail.Name = "GrbRoomDetail"
        Me.GrbRoomDetail.Size = New System.Drawing.Size(325, 171)
        Me.GrbRoomDetail.TabIndex = 110
        Me.GrbRoomDetail.TabStop = False
        Me.GrbRoomDetail.Visible = False
        '
        'LblMaleFemale
        '
        Me.LblMaleFemale.AutoSize = True
        Me.LblMaleFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMaleFemale.ForeColor = System.Drawing.Color.Blue
        Me.LblMaleFemale.Location = New System.Drawing.Point(148, 120)
        Me.LblMaleFemale.Name = "LblMaleFemale"
        Me.LblMaleFemale.Size = New System.Drawing.Size(80, 19)
        Me.LblMaleFemale.TabIndex = 109
        Me.LblMaleFemale.Text = "Room No. :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(55, 121)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(96, 18)
        Me.Label35.TabIndex = 108
        Me.Label35.Text = "Male/Female:"
        '
        'LblPackage
        '
        Me.LblPackage.AutoSize = True
        Me.LblPackage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPackage.ForeColor = System.Drawing.Color.Blue
        Me.LblPackage.Location = New System.Drawing.Point(148, 93)
        Me.LblPackage.Name = "LblPackage"
        Me.LblPackage.Size = New System.Drawing.Size(80, 19)
        Me.LblPackage.TabIndex = 107
        Me.LblPackage.Text = "Room No. :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(55, 94)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 18)
        Me.Label24.TabIndex = 106
        Me.Label24.Text = "Package :"
        '
        'LblToiletType
        '
        Me.LblToiletType.AutoSize = True
        Me.LblToiletType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblToiletType.ForeColor = System.Drawing.Color.Blue
        Me.LblToiletType.Location = New System.Drawing.Point(148, 147)
        Me.LblToiletType.Name = "LblToiletType"
        Me.LblToiletType.Size = New System.Drawing.Size(80, 19)
        Me.LblToiletType.TabIndex = 105
        Me.LblToiletType.Text = "Room No. :"
        '
        'LblPatientType
        '
        Me.LblPatientType.AutoSize = True
        Me.LblPatientType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPatientType.ForeColor = System.Drawing.Color.Blue
        Me.LblPatientType.Location = New System.Drawing.Point(148, 66)
        Me.LblPatientType.Name = "LblPatientType"
        Me.LblPatientType.Size = New System.Drawing.Size(80, 19)
        Me.LblPatientType.TabIndex = 104
        Me.LblPatientType.Text = "Room No. :"
        '
        'LblFloor
        '
        Me.LblFloor.AutoSize = True
        Me.LblFloor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFloor.ForeColor = System.Drawing.Color.Blue
        Me.LblFloor.Location = New System.Drawing.Point(148, 39)
        Me.LblFloor.Name = "LblFloor"
        Me.LblFloor.Size = New System.Drawing.Size(80, 19)
        Me.LblFloor.TabIndex = 103
        Me.LblFloor.Text = "Room No. :"
        '
        'LblRoomNo
        '
        Me.LblRoomNo.AutoSize = True
        Me.LblRoomNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRoomNo.ForeColor = System.Drawing.Color.Blue
        Me.LblRoomNo.Location = New System.Drawing.Point(148, 14)
        Me.LblRoomNo.Name = "LblRoomNo"
        Me.LblRoomNo.Size = New System.Drawing.Size(80, 19)
        Me.LblRoomNo.TabIndex = 102
        Me.LblRoomNo.Text = "Room No. :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(55, 148)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(83, 18)
        Me.Label33.TabIndex = 101
        Me.Label33.Text = "Toilet Type :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(55, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(93, 18)
        Me.Label27.TabIndex = 100
        Me.Label27.Text = "Patient Type :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(55, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 18)
        Me.Label26.TabIndex = 99
        Me.Label26.Text = "Floor :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(55, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(76, 18)
        Me.Label25.TabIndex = 98
        Me.Label25.Text = "Room No. :"
        '
        'LblCloseRoomDetail
        '
        Me.LblCloseRoomDetail.Image = My.Resources.Resources.Delete
        Me.LblCloseRoomDetail.Location = New System.Drawing.Point(307, 10)
        Me.LblCloseRoomDetail.Name = "LblCloseRoomDetail"
        Me.LblCloseRoomDetail.Size = New System.Drawing.Size(17, 20)
        Me.LblCloseRoomDetail.TabIndex = 52
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 22)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape5, Me.OvalShape6, Me.OvalShape7, Me.OvalShape8})
        Me.ShapeContainer2.Size = New System.Drawing.Size(319, 146)
        Me.ShapeContainer2.TabIndex = 96
        Me.ShapeContainer2.TabStop = False
        '
        'OvalShape5
        '
        Me.OvalShape5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape5.Location = New System.Drawing.Point(0, 135)
        Me.OvalShape5.Name = "OvalShape4"
        Me.OvalShape5.Size = New System.Drawing.Size(8, 9)
        '
        'OvalShape6
        '
        Me.OvalShape6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape6.Location = New System.Drawing.Point(7, 123)
        Me.OvalShape6.Name = "OvalShape3"
        Me.OvalShape6.Size = New System.Drawing.Size(10, 12)
        '
        'OvalShape7
        '
        Me.OvalShape7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape7.Location = New System.Drawing.Point(14, 105)
        Me.OvalShape7.Name = "OvalShape2"
        Me.OvalShape7.Size = New System.Drawing.Size(15, 17)
        '
        'OvalShape8
        '
        Me.OvalShape8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape8.Location = New System.Drawing.Point(25, 85)
        Me.OvalShape8.Name = "OvalShape1"
        Me.OvalShape8.Size = New System.Drawing.Size(21, 22)
        '
        'LblCheckCashDetail
        '
        Me.LblCheckCashDetail.AutoSize = True
        Me.LblCheckCashDetail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCheckCashDetail.ForeColor = System.Drawing.Color.Blue
        Me.LblCheckCashDetail.Location = New System.Drawing.Point(368, 381)
        Me.LblCheckCashDetail.Name = "LblCheckCashDetail"
        Me.LblCheckCashDetail.Size = New System.Drawing.Size(77, 18)
        Me.LblCheckCashDetail.TabIndex = 105
        Me.LblCheckCashDetail.Text = "Cash Detail"
        Me.LblCheckCashDetail.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.currency_sign_rupee
        Me.PictureBox1.Location = New System.Drawing.Point(339, 346)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 29)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 109
        Me.PictureBox1.TabStop = False
        '
        'TxtDiscountAmount
        '
        Me.TxtDiscountAmount.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDiscountAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDiscountAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDiscountAmount.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscountAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtDiscountAmount.Location = New System.Drawing.Point(371, 324)
        Me.TxtDiscountAmount.MaxLength = 15
        Me.TxtDiscountAmount.Name = "TxtDiscountAmount"
        Me.TxtDiscountAmount.ReadOnly = True
        Me.TxtDiscountAmount.Size = New System.Drawing.Size(123, 23)
        Me.TxtDiscountAmount.TabIndex = 105
        Me.TxtDiscountAmount.TabStop = False
        Me.TxtDiscountAmount.Text = "0"
        Me.TxtDiscountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbDiscountHead
        '
        Me.CmbDiscountHead.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbDiscountHead.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDiscountHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDiscountHead.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDiscountHead.FormattingEnabled = True
        Me.CmbDiscountHead.Location = New System.Drawing.Point(102, 329)
        Me.CmbDiscountHead.Name = "CmbDiscountHead"
        Me.CmbDiscountHead.Size = New System.Drawing.Size(151, 23)
        Me.CmbDiscountHead.TabIndex = 104
        Me.CmbDiscountHead.Visible = False
        '
        'CmbAdmissionCategory
        '
        Me.CmbAdmissionCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbAdmissionCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAdmissionCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAdmissionCategory.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAdmissionCategory.FormattingEnabled = True
        Me.CmbAdmissionCategory.Items.AddRange(New Object() {"Pay", "Free"})
        Me.CmbAdmissionCategory.Location = New System.Drawing.Point(102, 302)
        Me.CmbAdmissionCategory.Name = "CmbAdmissionCategory"
        Me.CmbAdmissionCategory.Size = New System.Drawing.Size(151, 26)
        Me.CmbAdmissionCategory.TabIndex = 102
        Me.CmbAdmissionCategory.Visible = False
        '
        'GrpbFacilityType
        '
        Me.GrpbFacilityType.BackColor = System.Drawing.Color.White
        Me.GrpbFacilityType.Controls.Add(Me.BtnFacilityOk)
        Me.GrpbFacilityType.Controls.Add(Me.Label7)
        Me.GrpbFacilityType.Controls.Add(Me.DGVFacilityType)
        Me.GrpbFacilityType.Location = New System.Drawing.Point(2, 37)
        Me.GrpbFacilityType.Name = "GrpbFacilityType"
        Me.GrpbFacilityType.Size = New System.Drawing.Size(383, 228)
        Me.GrpbFacilityType.TabIndex = 54
        Me.GrpbFacilityType.TabStop = False
        Me.GrpbFacilityType.Visible = False
        '
        'BtnFacilityOk
        '
        Me.BtnFacilityOk.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFacilityOk.Location = New System.Drawing.Point(344, 198)
        Me.BtnFacilityOk.Name = "BtnFacilityOk"
        Me.BtnFacilityOk.Size = New System.Drawing.Size(37, 27)
        Me.BtnFacilityOk.TabIndex = 55
        Me.BtnFacilityOk.Text = "&Ok"
        Me.BtnFacilityOk.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Image = My.Resources.Resources.Delete
        Me.Label7.Location = New System.Drawing.Point(364, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 20)
        Me.Label7.TabIndex = 52
        '
        'DGVFacilityType
        '
        Me.DGVFacilityType.AllowUserToAddRows = False
        Me.DGVFacilityType.AllowUserToDeleteRows = False
        Me.DGVFacilityType.BackgroundColor = System.Drawing.Color.White
        Me.DGVFacilityType.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVFacilityType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVFacilityType.ContextMenuStrip = Me.CMSRemoveRow
        Me.DGVFacilityType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVFacilityType.GridColor = System.Drawing.SystemColors.Control
        Me.DGVFacilityType.Location = New System.Drawing.Point(3, 22)
        Me.DGVFacilityType.MultiSelect = False
        Me.DGVFacilityType.Name = "DGVFacilityType"
        Me.DGVFacilityType.ReadOnly = True
        Me.DGVFacilityType.RowHeadersVisible = False
        Me.DGVFacilityType.RowTemplate.Height = 20
        Me.DGVFacilityType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVFacilityType.Size = New System.Drawing.Size(377, 203)
        Me.DGVFacilityType.TabIndex = 95
        Me.DGVFacilityType.TabStop = False
        '
        'CMSRemoveRow
        '
        Me.CMSRemoveRow.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMSRemoveRow.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMDeletGridRow})
        Me.CMSRemoveRow.Name = "CMSRemoveRow"
        Me.CMSRemoveRow.Size = New System.Drawing.Size(143, 26)
        '
        'TSMDeletGridRow
        '
        Me.TSMDeletGridRow.Enabled = False
        Me.TSMDeletGridRow.Image = My.Resources.Resources.Close
        Me.TSMDeletGridRow.Name = "TSMDeletGridRow"
        Me.TSMDeletGridRow.Size = New System.Drawing.Size(142, 22)
        Me.TSMDeletGridRow.Text = "Remove Row"
        '
        'TxtAdmissionFees
        '
        Me.TxtAdmissionFees.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAdmissionFees.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAdmissionFees.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAdmissionFees.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdmissionFees.ForeColor = System.Drawing.Color.Red
        Me.TxtAdmissionFees.Location = New System.Drawing.Point(371, 278)
        Me.TxtAdmissionFees.MaxLength = 15
        Me.TxtAdmissionFees.Name = "TxtAdmissionFees"
        Me.TxtAdmissionFees.ReadOnly = True
        Me.TxtAdmissionFees.Size = New System.Drawing.Size(123, 23)
        Me.TxtAdmissionFees.TabIndex = 53
        Me.TxtAdmissionFees.TabStop = False
        Me.TxtAdmissionFees.Text = "0"
        Me.TxtAdmissionFees.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbCounter
        '
        Me.CmbCounter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbCounter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCounter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCounter.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCounter.FormattingEnabled = True
        Me.CmbCounter.Location = New System.Drawing.Point(102, 275)
        Me.CmbCounter.Name = "CmbCounter"
        Me.CmbCounter.Size = New System.Drawing.Size(151, 26)
        Me.CmbCounter.TabIndex = 101
        '
        'TxtNetAmount
        '
        Me.TxtNetAmount.BackColor = System.Drawing.Color.White
        Me.TxtNetAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNetAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNetAmount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtNetAmount.Location = New System.Drawing.Point(371, 347)
        Me.TxtNetAmount.MaxLength = 15
        Me.TxtNetAmount.Name = "TxtNetAmount"
        Me.TxtNetAmount.ReadOnly = True
        Me.TxtNetAmount.Size = New System.Drawing.Size(123, 27)
        Me.TxtNetAmount.TabIndex = 49
        Me.TxtNetAmount.TabStop = False
        Me.TxtNetAmount.Text = "0"
        Me.TxtNetAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotalAmount
        '
        Me.TxtTotalAmount.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotalAmount.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtTotalAmount.Location = New System.Drawing.Point(371, 301)
        Me.TxtTotalAmount.MaxLength = 15
        Me.TxtTotalAmount.Name = "TxtTotalAmount"
        Me.TxtTotalAmount.ReadOnly = True
        Me.TxtTotalAmount.Size = New System.Drawing.Size(123, 23)
        Me.TxtTotalAmount.TabIndex = 48
        Me.TxtTotalAmount.TabStop = False
        Me.TxtTotalAmount.Text = "0"
        Me.TxtTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(254, 351)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(88, 18)
        Me.Label32.TabIndex = 47
        Me.Label32.Text = "Net Amount:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(253, 327)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(119, 18)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = "Discount Amount:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(277, 303)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 18)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "Total Amount:"
        '
        'DGVChargeType
        '
        Me.DGVChargeType.AllowUserToAddRows = False
        Me.DGVChargeType.AllowUserToDeleteRows = False
        Me.DGVChargeType.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DGVChargeType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVChargeType.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColChargeType, Me.ColAmount, Me.ColTypeCode, Me.ColType})
        Me.DGVChargeType.ContextMenuStrip = Me.CMSChargeType
        Me.DGVChargeType.Location = New System.Drawing.Point(1, 10)
        Me.DGVChargeType.MultiSelect = False
        Me.DGVChargeType.Name = "DGVChargeType"
        Me.DGVChargeType.ReadOnly = True
        Me.DGVChargeType.RowHeadersVisible = False
        Me.DGVChargeType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVChargeType.Size = New System.Drawing.Size(494, 262)
        Me.DGVChargeType.TabIndex = 38
        Me.DGVChargeType.TabStop = False
        '
        'ColChargeType
        '
        Me.ColChargeType.HeaderText = "Charge Type"
        Me.ColChargeType.Name = "ColChargeType"
        Me.ColChargeType.ReadOnly = True
        Me.ColChargeType.Width = 360
        '
        'ColAmount
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.LightGoldenrodYellow
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Red
        Me.ColAmount.DefaultCellStyle = DataGridViewCellStyle31
        Me.ColAmount.HeaderText = "Amount"
        Me.ColAmount.MaxInputLength = 7
        Me.ColAmount.Name = "ColAmount"
        Me.ColAmount.ReadOnly = True
        Me.ColAmount.Width = 130
        '
        'ColTypeCode
        '
        Me.ColTypeCode.HeaderText = "Code"
        Me.ColTypeCode.Name = "ColTypeCode"
        Me.ColTypeCode.ReadOnly = True
        Me.ColTypeCode.Visible = False
        '
        'ColType
        '
        Me.ColType.HeaderText = "Type"
        Me.ColType.Name = "ColType"
        Me.ColType.ReadOnly = True
        Me.ColType.Visible = False
        '
        'CMSChargeType
        '
        Me.CMSChargeType.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMSChargeType.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMChargeType, Me.TSMChargeDescription})
        Me.CMSChargeType.Name = "CMSRemoveRow"
        Me.CMSChargeType.Size = New System.Drawing.Size(179, 48)
        '
        'TSMChargeType
        '
        Me.TSMChargeType.Enabled = False
        Me.TSMChargeType.Image = My.Resources.Resources.Close
        Me.TSMChargeType.Name = "TSMChargeType"
        Me.TSMChargeType.Size = New System.Drawing.Size(178, 22)
        Me.TSMChargeType.Text = "Remove Row"
        '
        'TSMChargeDescription
        '
        Me.TSMChargeDescription.Enabled = False
        Me.TSMChargeDescription.Image = My.Resources.Resources.preview
        Me.TSMChargeDescription.Name = "TSMChargeDescription"
        Me.TSMChargeDescription.Size = New System.Drawing.Size(178, 22)
        Me.TSMChargeDescription.Text = "Charge Description"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(263, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 18)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Admission Fees:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 278)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 18)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Admission Type"
        '
        'LblAdmissionCategory
        '
        Me.LblAdmissionCategory.AutoSize = True
        Me.LblAdmissionCategory.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAdmissionCategory.Location = New System.Drawing.Point(1, 305)
        Me.LblAdmissionCategory.Name = "LblAdmissionCategory"
        Me.LblAdmissionCategory.Size = New System.Drawing.Size(103, 18)
        Me.LblAdmissionCategory.TabIndex = 106
        Me.LblAdmissionCategory.Text = "Adm. Category:"
        Me.LblAdmissionCategory.Visible = False
        '
        'LblDiscountHead
        '
        Me.LblDiscountHead.AutoSize = True
        Me.LblDiscountHead.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiscountHead.Location = New System.Drawing.Point(3, 333)
        Me.LblDiscountHead.Name = "LblDiscountHead"
        Me.LblDiscountHead.Size = New System.Drawing.Size(101, 18)
        Me.LblDiscountHead.TabIndex = 108
        Me.LblDiscountHead.Text = "Discount Head:"
        Me.LblDiscountHead.Visible = False
        '
        'PnlPaymentType
        '
        Me.PnlPaymentType.Controls.Add(Me.CmbPaymentMode)
        Me.PnlPaymentType.Controls.Add(Me.LblPaymentMode)
        Me.PnlPaymentType.Controls.Add(Me.CmbAuthority)
        Me.PnlPaymentType.Controls.Add(Me.CmbPaymentType)
        Me.PnlPaymentType.Controls.Add(Me.Label29)
        Me.PnlPaymentType.Controls.Add(Me.Label28)
        Me.PnlPaymentType.Location = New System.Drawing.Point(1, 401)
        Me.PnlPaymentType.Name = "PnlPaymentType"
        Me.PnlPaymentType.Size = New System.Drawing.Size(493, 55)
        Me.PnlPaymentType.TabIndex = 107
        '
        'CmbPaymentMode
        '
        Me.CmbPaymentMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPaymentMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPaymentMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaymentMode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPaymentMode.FormattingEnabled = True
        Me.CmbPaymentMode.Location = New System.Drawing.Point(342, 28)
        Me.CmbPaymentMode.Name = "CmbPaymentMode"
        Me.CmbPaymentMode.Size = New System.Drawing.Size(151, 26)
        Me.CmbPaymentMode.TabIndex = 107
        '
        'LblPaymentMode
        '
        Me.LblPaymentMode.AutoSize = True
        Me.LblPaymentMode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaymentMode.Location = New System.Drawing.Point(262, 30)
        Me.LblPaymentMode.Name = "LblPaymentMode"
        Me.LblPaymentMode.Size = New System.Drawing.Size(73, 18)
        Me.LblPaymentMode.TabIndex = 110
        Me.LblPaymentMode.Text = "Pay Mode:"
        '
        'CmbAuthority
        '
        Me.CmbAuthority.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbAuthority.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAuthority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAuthority.Enabled = False
        Me.CmbAuthority.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAuthority.FormattingEnabled = True
        Me.CmbAuthority.Location = New System.Drawing.Point(100, 29)
        Me.CmbAuthority.Name = "CmbAuthority"
        Me.CmbAuthority.Size = New System.Drawing.Size(152, 26)
        Me.CmbAuthority.TabIndex = 106
        '
        'CmbPaymentType
        '
        Me.CmbPaymentType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPaymentType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaymentType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPaymentType.FormattingEnabled = True
        Me.CmbPaymentType.Location = New System.Drawing.Point(102, 1)
        Me.CmbPaymentType.Name = "CmbPaymentType"
        Me.CmbPaymentType.Size = New System.Drawing.Size(151, 26)
        Me.CmbPaymentType.TabIndex = 103
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(34, 31)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 18)
        Me.Label29.TabIndex = 108
        Me.Label29.Text = "Authority:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(1, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(99, 18)
        Me.Label28.TabIndex = 107
        Me.Label28.Text = "Payment Type:"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.BtnExit)
        Me.GroupBox8.Controls.Add(Me.BtnLastPrint)
        Me.GroupBox8.Controls.Add(Me.BtnCancel)
        Me.GroupBox8.Controls.Add(Me.BtnSave)
        Me.GroupBox8.Location = New System.Drawing.Point(33, 448)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(418, 39)
        Me.GroupBox8.TabIndex = 108
        Me.GroupBox8.TabStop = False
        '
        'BtnExit
        '
        Me.BtnExit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(290, 10)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(86, 27)
        Me.BtnExit.TabIndex = 111
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnLastPrint
        '
        Me.BtnLastPrint.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLastPrint.Location = New System.Drawing.Point(205, 10)
        Me.BtnLastPrint.Name = "BtnLastPrint"
        Me.BtnLastPrint.Size = New System.Drawing.Size(86, 27)
        Me.BtnLastPrint.TabIndex = 110
        Me.BtnLastPrint.Text = "&Last print"
        Me.BtnLastPrint.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(120, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(86, 27)
        Me.BtnCancel.TabIndex = 109
        Me.BtnCancel.Text = "&Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Enabled = False
        Me.BtnSave.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(35, 10)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(86, 27)
        Me.BtnSave.TabIndex = 108
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'CmbAdmittedfor
        '
        Me.CmbAdmittedfor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbAdmittedfor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAdmittedfor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbAdmittedfor.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAdmittedfor.FormattingEnabled = True
        Me.CmbAdmittedfor.Location = New System.Drawing.Point(6, 30)
        Me.CmbAdmittedfor.Name = "CmbAdmittedfor"
        Me.CmbAdmittedfor.Size = New System.Drawing.Size(471, 26)
        Me.CmbAdmittedfor.TabIndex = 3
        '
        'GrpbAdmissionDetail
        '
        Me.GrpbAdmissionDetail.Controls.Add(Me.CmbPatientType)
        Me.GrpbAdmissionDetail.Controls.Add(Me.Label10)
        Me.GrpbAdmissionDetail.Controls.Add(Me.CmbPatientStatus)
        Me.GrpbAdmissionDetail.Controls.Add(Me.Label13)
        Me.GrpbAdmissionDetail.Controls.Add(Me.CmbIOLPower)
        Me.GrpbAdmissionDetail.Controls.Add(Me.Label12)
        Me.GrpbAdmissionDetail.Controls.Add(Me.CmbEye)
        Me.GrpbAdmissionDetail.Controls.Add(Me.Label11)
        Me.GrpbAdmissionDetail.Controls.Add(Me.GroupBox2)
        Me.GrpbAdmissionDetail.Enabled = False
        Me.GrpbAdmissionDetail.Location = New System.Drawing.Point(5, 128)
        Me.GrpbAdmissionDetail.Name = "GrpbAdmissionDetail"
        Me.GrpbAdmissionDetail.Size = New System.Drawing.Size(473, 438)
        Me.GrpbAdmissionDetail.TabIndex = 4
        Me.GrpbAdmissionDetail.TabStop = False
        '
        'CmbPatientType
        '
        Me.CmbPatientType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Location = New System.Drawing.Point(150, 28)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(165, 26)
        Me.CmbPatientType.TabIndex = 43
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(147, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 18)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "Pt's Type"
        '
        'CmbPatientStatus
        '
        Me.CmbPatientStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientStatus.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPatientStatus.FormattingEnabled = True
        Me.CmbPatientStatus.Location = New System.Drawing.Point(316, 28)
        Me.CmbPatientStatus.Name = "CmbPatientStatus"
        Me.CmbPatientStatus.Size = New System.Drawing.Size(154, 26)
        Me.CmbPatientStatus.TabIndex = 43
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(312, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 18)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Pt's Status"
        '
        'CmbIOLPower
        '
        Me.CmbIOLPower.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbIOLPower.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIOLPower.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIOLPower.FormattingEnabled = True
        Me.CmbIOLPower.Location = New System.Drawing.Point(78, 28)
        Me.CmbIOLPower.Name = "CmbIOLPower"
        Me.CmbIOLPower.Size = New System.Drawing.Size(71, 26)
        Me.CmbIOLPower.TabIndex = 40
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(75, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 18)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "IOL Power"
        '
        'CmbEye
        '
        Me.CmbEye.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbEye.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbEye.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEye.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEye.FormattingEnabled = True
        Me.CmbEye.Items.AddRange(New Object() {"LE", "RE", "BE"})
        Me.CmbEye.Location = New System.Drawing.Point(4, 28)
        Me.CmbEye.Name = "CmbEye"
        Me.CmbEye.Size = New System.Drawing.Size(73, 26)
        Me.CmbEye.TabIndex = 39
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(2, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 18)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Eye:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.LblHoldRoom)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.CmbRoomType)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.CmbRoomNo)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.LblTotalRoom)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.LblAvailableRoom)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 53)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(466, 382)
        Me.GroupBox2.TabIndex = 72
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Room Detail:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(360, 49)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 18)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "in Hold:"
        '
        'LblHoldRoom
        '
        Me.LblHoldRoom.AutoSize = True
        Me.LblHoldRoom.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHoldRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblHoldRoom.Location = New System.Drawing.Point(418, 50)
        Me.LblHoldRoom.Name = "LblHoldRoom"
        Me.LblHoldRoom.Size = New System.Drawing.Size(15, 18)
        Me.LblHoldRoom.TabIndex = 63
        Me.LblHoldRoom.Text = "0"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.CmbVisionLE)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.CmbVisionRE)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 103)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(466, 277)
        Me.GroupBox3.TabIndex = 61
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Clinical Detail:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MTxtBP)
        Me.GroupBox5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(300, 55)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(160, 53)
        Me.GroupBox5.TabIndex = 92
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "BP :"
        '
        'MTxtBP
        '
        Me.MTxtBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MTxtBP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtBP.Location = New System.Drawing.Point(10, 19)
        Me.MTxtBP.Mask = "000/000"
        Me.MTxtBP.Name = "MTxtBP"
        Me.MTxtBP.Size = New System.Drawing.Size(148, 27)
        Me.MTxtBP.TabIndex = 76
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.MTxtTensionLE)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.MTxtTensionRE)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(4, 54)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(290, 53)
        Me.GroupBox4.TabIndex = 91
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tension :"
        '
        'MTxtTensionLE
        '
        Me.MTxtTensionLE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MTxtTensionLE.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtTensionLE.Location = New System.Drawing.Point(210, 19)
        Me.MTxtTensionLE.Mask = "00.0"
        Me.MTxtTensionLE.Name = "MTxtTensionLE"
        Me.MTxtTensionLE.Size = New System.Drawing.Size(70, 27)
        Me.MTxtTensionLE.TabIndex = 75
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(83, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 18)
        Me.Label20.TabIndex = 84
        Me.Label20.Text = "RE:"
        '
        'MTxtTensionRE
        '
        Me.MTxtTensionRE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MTxtTensionRE.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtTensionRE.Location = New System.Drawing.Point(114, 20)
        Me.MTxtTensionRE.Mask = "00.0"
        Me.MTxtTensionRE.Name = "MTxtTensionRE"
        Me.MTxtTensionRE.Size = New System.Drawing.Size(70, 27)
        Me.MTxtTensionRE.TabIndex = 74
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(182, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 18)
        Me.Label21.TabIndex = 85
        Me.Label21.Text = "LE:"
        '
        'CmbVisionLE
        '
        Me.CmbVisionLE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbVisionLE.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbVisionLE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbVisionLE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbVisionLE.FormattingEnabled = True
        Me.CmbVisionLE.Location = New System.Drawing.Point(312, 23)
        Me.CmbVisionLE.Name = "CmbVisionLE"
        Me.CmbVisionLE.Size = New System.Drawing.Size(148, 26)
        Me.CmbVisionLE.TabIndex = 73
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(285, 26)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(25, 18)
        Me.Label18.TabIndex = 83
        Me.Label18.Text = "LE:"
        '
        'CmbVisionRE
        '
        Me.CmbVisionRE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbVisionRE.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbVisionRE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbVisionRE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbVisionRE.FormattingEnabled = True
        Me.CmbVisionRE.Location = New System.Drawing.Point(118, 23)
        Me.CmbVisionRE.Name = "CmbVisionRE"
        Me.CmbVisionRE.Size = New System.Drawing.Size(166, 26)
        Me.CmbVisionRE.TabIndex = 72
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(111, 18)
        Me.Label17.TabIndex = 80
        Me.Label17.Text = "Pre OP Vision:RE"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.CmbStatRE)
        Me.GroupBox6.Controls.Add(Me.CmbStatLE)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(4, 104)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(456, 53)
        Me.GroupBox6.TabIndex = 93
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Lens Type:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(83, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 18)
        Me.Label2.TabIndex = 84
        Me.Label2.Text = "RE:"
        '
        'CmbStatRE
        '
        Me.CmbStatRE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbStatRE.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatRE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStatRE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbStatRE.FormattingEnabled = True
        Me.CmbStatRE.Location = New System.Drawing.Point(111, 19)
        Me.CmbStatRE.Name = "CmbStatRE"
        Me.CmbStatRE.Size = New System.Drawing.Size(169, 26)
        Me.CmbStatRE.TabIndex = 77
        '
        'CmbStatLE
        '
        Me.CmbStatLE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbStatLE.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbStatLE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStatLE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbStatLE.FormattingEnabled = True
        Me.CmbStatLE.Location = New System.Drawing.Point(306, 19)
        Me.CmbStatLE.Name = "CmbStatLE"
        Me.CmbStatLE.Size = New System.Drawing.Size(148, 26)
        Me.CmbStatLE.TabIndex = 78
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(280, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 18)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "LE:"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.DGVAssociatedCondition)
        Me.GroupBox7.Controls.Add(Me.BtnAssociatedCondition)
        Me.GroupBox7.Controls.Add(Me.CmbAssociatedCondition)
        Me.GroupBox7.Controls.Add(Me.CmbEyeAssociatedCondition)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 156)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(456, 126)
        Me.GroupBox7.TabIndex = 94
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Associated Condition:"
        '
        'DGVAssociatedCondition
        '
        Me.DGVAssociatedCondition.AllowUserToAddRows = False
        Me.DGVAssociatedCondition.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DGVAssociatedCondition.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVAssociatedCondition.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCode, Me.ColEye, Me.ColCondition})
        Me.DGVAssociatedCondition.ContextMenuStrip = Me.CMSRemoveRow
        Me.DGVAssociatedCondition.GridColor = System.Drawing.SystemColors.Control
        Me.DGVAssociatedCondition.Location = New System.Drawing.Point(3, 43)
        Me.DGVAssociatedCondition.MultiSelect = False
        Me.DGVAssociatedCondition.Name = "DGVAssociatedCondition"
        Me.DGVAssociatedCondition.ReadOnly = True
        Me.DGVAssociatedCondition.RowHeadersVisible = False
        Me.DGVAssociatedCondition.RowTemplate.Height = 20
        Me.DGVAssociatedCondition.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVAssociatedCondition.Size = New System.Drawing.Size(450, 77)
        Me.DGVAssociatedCondition.TabIndex = 94
        Me.DGVAssociatedCondition.TabStop = False
        '
        'ColCode
        '
        Me.ColCode.HeaderText = "Code"
        Me.ColCode.Name = "ColCode"
        Me.ColCode.ReadOnly = True
        Me.ColCode.Visible = False
        '
        'ColEye
        '
        Me.ColEye.HeaderText = "Eye"
        Me.ColEye.Name = "ColEye"
        Me.ColEye.ReadOnly = True
        Me.ColEye.Width = 70
        '
        'ColCondition
        '
        Me.ColCondition.HeaderText = "Associated Condition"
        Me.ColCondition.Name = "ColCondition"
        Me.ColCondition.ReadOnly = True
        Me.ColCondition.Width = 300
        '
        'BtnAssociatedCondition
        '
        Me.BtnAssociatedCondition.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAssociatedCondition.Location = New System.Drawing.Point(399, 15)
        Me.BtnAssociatedCondition.Name = "BtnAssociatedCondition"
        Me.BtnAssociatedCondition.Size = New System.Drawing.Size(54, 27)
        Me.BtnAssociatedCondition.TabIndex = 93
        Me.BtnAssociatedCondition.Text = "&Add"
        Me.BtnAssociatedCondition.UseVisualStyleBackColor = True
        '
        'CmbAssociatedCondition
        '
        Me.CmbAssociatedCondition.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbAssociatedCondition.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAssociatedCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAssociatedCondition.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAssociatedCondition.FormattingEnabled = True
        Me.CmbAssociatedCondition.Location = New System.Drawing.Point(145, 16)
        Me.CmbAssociatedCondition.Name = "CmbAssociatedCondition"
        Me.CmbAssociatedCondition.Size = New System.Drawing.Size(254, 26)
        Me.CmbAssociatedCondition.TabIndex = 92
        '
        'CmbEyeAssociatedCondition
        '
        Me.CmbEyeAssociatedCondition.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbEyeAssociatedCondition.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbEyeAssociatedCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEyeAssociatedCondition.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEyeAssociatedCondition.FormattingEnabled = True
        Me.CmbEyeAssociatedCondition.Items.AddRange(New Object() {"LE", "RE", "BE"})
        Me.CmbEyeAssociatedCondition.Location = New System.Drawing.Point(34, 16)
        Me.CmbEyeAssociatedCondition.Name = "CmbEyeAssociatedCondition"
        Me.CmbEyeAssociatedCondition.Size = New System.Drawing.Size(110, 26)
        Me.CmbEyeAssociatedCondition.TabIndex = 91
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 18)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "Eye:"
        '
        'CmbRoomType
        '
        Me.CmbRoomType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRoomType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRoomType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRoomType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRoomType.FormattingEnabled = True
        Me.CmbRoomType.Location = New System.Drawing.Point(115, 18)
        Me.CmbRoomType.Name = "CmbRoomType"
        Me.CmbRoomType.Size = New System.Drawing.Size(348, 26)
        Me.CmbRoomType.TabIndex = 45
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(48, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 18)
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "Bed No.:"
        '
        'CmbRoomNo
        '
        Me.CmbRoomNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRoomNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRoomNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbRoomNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRoomNo.FormattingEnabled = True
        Me.CmbRoomNo.Location = New System.Drawing.Point(115, 75)
        Me.CmbRoomNo.Name = "CmbRoomNo"
        Me.CmbRoomNo.Size = New System.Drawing.Size(348, 26)
        Me.CmbRoomNo.TabIndex = 46
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(40, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(69, 18)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "Total Bed:"
        '
        'LblTotalRoom
        '
        Me.LblTotalRoom.AutoSize = True
        Me.LblTotalRoom.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalRoom.ForeColor = System.Drawing.Color.Blue
        Me.LblTotalRoom.Location = New System.Drawing.Point(112, 49)
        Me.LblTotalRoom.Name = "LblTotalRoom"
        Me.LblTotalRoom.Size = New System.Drawing.Size(15, 18)
        Me.LblTotalRoom.TabIndex = 55
        Me.LblTotalRoom.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(192, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(97, 18)
        Me.Label19.TabIndex = 57
        Me.Label19.Text = "Available Bed:"
        '
        'LblAvailableRoom
        '
        Me.LblAvailableRoom.AutoSize = True
        Me.LblAvailableRoom.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAvailableRoom.ForeColor = System.Drawing.Color.Green
        Me.LblAvailableRoom.Location = New System.Drawing.Point(290, 50)
        Me.LblAvailableRoom.Name = "LblAvailableRoom"
        Me.LblAvailableRoom.Size = New System.Drawing.Size(15, 18)
        Me.LblAvailableRoom.TabIndex = 60
        Me.LblAvailableRoom.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(29, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 18)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = "Room Type:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Patient Admitted for :"
        '
        'CmbAadharAuthority
        '
        Me.CmbAadharAuthority.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbAadharAuthority.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbAadharAuthority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAadharAuthority.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAadharAuthority.FormattingEnabled = True
        Me.CmbAadharAuthority.Location = New System.Drawing.Point(318, 401)
        Me.CmbAadharAuthority.Name = "CmbAadharAuthority"
        Me.CmbAadharAuthority.Size = New System.Drawing.Size(176, 26)
        Me.CmbAadharAuthority.TabIndex = 113
        Me.CmbAadharAuthority.Visible = False
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(260, 403)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 18)
        Me.Label23.TabIndex = 114
        Me.Label23.Text = "Auth."
        Me.Label23.Visible = False
        '
        'AdmissionAndBilling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(993, 644)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DGVPatientDetail)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AdmissionAndBilling"
        Me.Text = "Patient Admission and Billing System"
        CType(Me.DGVPatientDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrbSurgeryDescription.ResumeLayout(False)
        Me.GrbSurgeryDescription.PerformLayout()
        CType(Me.DGVSurgertDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVAdmittedfor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSAdmittedfor.ResumeLayout(False)
        Me.GrpbChargeType.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GrbpChargeDetail.ResumeLayout(False)
        Me.GrbpChargeDetail.PerformLayout()
        Me.PnlIDProof.ResumeLayout(False)
        Me.PnlIDProof.PerformLayout()
        Me.GrbRoomDetail.ResumeLayout(False)
        Me.GrbRoomDetail.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpbFacilityType.ResumeLayout(False)
        CType(Me.DGVFacilityType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSRemoveRow.ResumeLayout(False)
        CType(Me.DGVChargeType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSChargeType.ResumeLayout(False)
        Me.PnlPaymentType.ResumeLayout(False)
        Me.PnlPaymentType.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GrpbAdmissionDetail.ResumeLayout(False)
        Me.GrpbAdmissionDetail.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.DGVAssociatedCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
