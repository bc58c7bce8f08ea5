<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FollowupEntry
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TxtMrNo = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.BtnPreDetails = New System.Windows.Forms.Button
        Me.DgvPreVisit = New System.Windows.Forms.DataGridView
        Me.ColOPNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColVisit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColOEye = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColSCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColSName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColSDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DgvCompDetail = New System.Windows.Forms.DataGridView
        Me.ColDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColComplication = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRemark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.BtnNo = New System.Windows.Forms.Button
        Me.BtnYes = New System.Windows.Forms.Button
        Me.TxtCompRemark = New System.Windows.Forms.TextBox
        Me.CmbComplication = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.BtnComplication = New System.Windows.Forms.Button
        Me.TxtSurName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.DgvSurgery = New System.Windows.Forms.DataGridView
        Me.ColIpa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColEye = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIcd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColSurName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColSurDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TxtSurDate = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtIcdCode = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtEye = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtGender = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtAge = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtNextKin = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtIpaNo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TxtRemark = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtAstigmatism = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CmbPHVALE = New System.Windows.Forms.ComboBox
        Me.CmbBCVALE = New System.Windows.Forms.ComboBox
        Me.CmbAxisLE = New System.Windows.Forms.ComboBox
        Me.CmbCylLE = New System.Windows.Forms.ComboBox
        Me.CmbSphLE = New System.Windows.Forms.ComboBox
        Me.CmbPHVARE = New System.Windows.Forms.ComboBox
        Me.CmbBCVARE = New System.Windows.Forms.ComboBox
        Me.CmbAxisRE = New System.Windows.Forms.ComboBox
        Me.CmbCylRE = New System.Windows.Forms.ComboBox
        Me.CmbSphRE = New System.Windows.Forms.ComboBox
        Me.CmbPresentingVALE = New System.Windows.Forms.ComboBox
        Me.CmbPresentingVARE = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ChkGlass = New System.Windows.Forms.CheckBox
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnEdit = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.DtpFUPVisit = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.LblLastDate = New System.Windows.Forms.Label
        Me.LblDuplicate = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DgvPreVisit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCompDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DgvSurgery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtMrNo)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(272, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(433, 42)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'TxtMrNo
        '
        Me.TxtMrNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMrNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMrNo.Location = New System.Drawing.Point(230, 11)
        Me.TxtMrNo.MaxLength = 15
        Me.TxtMrNo.Name = "TxtMrNo"
        Me.TxtMrNo.Size = New System.Drawing.Size(192, 26)
        Me.TxtMrNo.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(13, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(204, 18)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "Enter Mr No. and Pres Enter Key"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.DgvCompDetail)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.BtnComplication)
        Me.GroupBox1.Controls.Add(Me.TxtSurName)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.DgvSurgery)
        Me.GroupBox1.Controls.Add(Me.TxtSurDate)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TxtIcdCode)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TxtEye)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtGender)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtAge)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TxtNextKin)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtIpaNo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(875, 421)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.BtnPreDetails)
        Me.GroupBox5.Controls.Add(Me.DgvPreVisit)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(9, 250)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(860, 162)
        Me.GroupBox5.TabIndex = 51
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Follow-up visit details"
        Me.GroupBox5.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(214, 134)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 27)
        Me.Button1.TabIndex = 55
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BtnPreDetails
        '
        Me.BtnPreDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreDetails.Location = New System.Drawing.Point(6, 134)
        Me.BtnPreDetails.Name = "BtnPreDetails"
        Me.BtnPreDetails.Size = New System.Drawing.Size(202, 27)
        Me.BtnPreDetails.TabIndex = 54
        Me.BtnPreDetails.Text = "GetDetails"
        Me.BtnPreDetails.UseVisualStyleBackColor = True
        '
        'DgvPreVisit
        '
        Me.DgvPreVisit.AllowUserToAddRows = False
        Me.DgvPreVisit.AllowUserToDeleteRows = False
        Me.DgvPreVisit.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgvPreVisit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPreVisit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOPNo, Me.ColVisit, Me.ColOEye, Me.ColSCode, Me.ColSName, Me.ColSDate})
        Me.DgvPreVisit.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvPreVisit.Location = New System.Drawing.Point(6, 22)
        Me.DgvPreVisit.MultiSelect = False
        Me.DgvPreVisit.Name = "DgvPreVisit"
        Me.DgvPreVisit.ReadOnly = True
        Me.DgvPreVisit.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPreVisit.Size = New System.Drawing.Size(848, 101)
        Me.DgvPreVisit.TabIndex = 53
        '
        'ColOPNo
        '
        Me.ColOPNo.HeaderText = "OPNO"
        Me.ColOPNo.Name = "ColOPNo"
        Me.ColOPNo.ReadOnly = True
        '
        'ColVisit
        '
        Me.ColVisit.HeaderText = "Visit Date"
        Me.ColVisit.Name = "ColVisit"
        Me.ColVisit.ReadOnly = True
        Me.ColVisit.Width = 120
        '
        'ColOEye
        '
        Me.ColOEye.HeaderText = "Eye"
        Me.ColOEye.Name = "ColOEye"
        Me.ColOEye.ReadOnly = True
        Me.ColOEye.Width = 40
        '
        'ColSCode
        '
        Me.ColSCode.HeaderText = "ICD Code"
        Me.ColSCode.Name = "ColSCode"
        Me.ColSCode.ReadOnly = True
        '
        'ColSName
        '
        Me.ColSName.HeaderText = "ICD Description"
        Me.ColSName.Name = "ColSName"
        Me.ColSName.ReadOnly = True
        Me.ColSName.Width = 280
        '
        'ColSDate
        '
        Me.ColSDate.HeaderText = "Surgery Date"
        Me.ColSDate.Name = "ColSDate"
        Me.ColSDate.ReadOnly = True
        Me.ColSDate.Width = 150
        '
        'DgvCompDetail
        '
        Me.DgvCompDetail.AllowUserToAddRows = False
        Me.DgvCompDetail.AllowUserToDeleteRows = False
        Me.DgvCompDetail.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvCompDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvCompDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCompDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDate, Me.ColComplication, Me.ColRemark, Me.ColCode})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvCompDetail.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvCompDetail.Location = New System.Drawing.Point(9, 286)
        Me.DgvCompDetail.MultiSelect = False
        Me.DgvCompDetail.Name = "DgvCompDetail"
        Me.DgvCompDetail.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvCompDetail.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgvCompDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCompDetail.Size = New System.Drawing.Size(450, 91)
        Me.DgvCompDetail.TabIndex = 9
        Me.DgvCompDetail.Visible = False
        '
        'ColDate
        '
        Me.ColDate.HeaderText = "Visit Date"
        Me.ColDate.Name = "ColDate"
        Me.ColDate.ReadOnly = True
        '
        'ColComplication
        '
        Me.ColComplication.HeaderText = "Complication Name"
        Me.ColComplication.Name = "ColComplication"
        Me.ColComplication.ReadOnly = True
        Me.ColComplication.Width = 180
        '
        'ColRemark
        '
        Me.ColRemark.HeaderText = "Remark"
        Me.ColRemark.Name = "ColRemark"
        Me.ColRemark.ReadOnly = True
        '
        'ColCode
        '
        Me.ColCode.HeaderText = "Code"
        Me.ColCode.Name = "ColCode"
        Me.ColCode.ReadOnly = True
        Me.ColCode.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnNo)
        Me.GroupBox4.Controls.Add(Me.BtnYes)
        Me.GroupBox4.Controls.Add(Me.TxtCompRemark)
        Me.GroupBox4.Controls.Add(Me.CmbComplication)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Location = New System.Drawing.Point(464, 274)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(405, 105)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'BtnNo
        '
        Me.BtnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNo.Location = New System.Drawing.Point(234, 76)
        Me.BtnNo.Name = "BtnNo"
        Me.BtnNo.Size = New System.Drawing.Size(81, 27)
        Me.BtnNo.TabIndex = 8
        Me.BtnNo.Text = "No"
        Me.BtnNo.UseVisualStyleBackColor = True
        '
        'BtnYes
        '
        Me.BtnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnYes.Location = New System.Drawing.Point(148, 76)
        Me.BtnYes.Name = "BtnYes"
        Me.BtnYes.Size = New System.Drawing.Size(81, 27)
        Me.BtnYes.TabIndex = 7
        Me.BtnYes.Text = "Yes"
        Me.BtnYes.UseVisualStyleBackColor = True
        '
        'TxtCompRemark
        '
        Me.TxtCompRemark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCompRemark.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCompRemark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompRemark.Location = New System.Drawing.Point(98, 50)
        Me.TxtCompRemark.MaxLength = 15
        Me.TxtCompRemark.Name = "TxtCompRemark"
        Me.TxtCompRemark.Size = New System.Drawing.Size(301, 20)
        Me.TxtCompRemark.TabIndex = 6
        '
        'CmbComplication
        '
        Me.CmbComplication.FormattingEnabled = True
        Me.CmbComplication.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CmbComplication.Location = New System.Drawing.Point(98, 20)
        Me.CmbComplication.Name = "CmbComplication"
        Me.CmbComplication.Size = New System.Drawing.Size(302, 21)
        Me.CmbComplication.TabIndex = 5
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 18)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "Remark"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 18)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Complication"
        '
        'BtnComplication
        '
        Me.BtnComplication.Enabled = False
        Me.BtnComplication.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnComplication.Location = New System.Drawing.Point(703, 383)
        Me.BtnComplication.Name = "BtnComplication"
        Me.BtnComplication.Size = New System.Drawing.Size(166, 32)
        Me.BtnComplication.TabIndex = 4
        Me.BtnComplication.Text = "Complication"
        Me.BtnComplication.UseVisualStyleBackColor = True
        '
        'TxtSurName
        '
        Me.TxtSurName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSurName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSurName.Enabled = False
        Me.TxtSurName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSurName.Location = New System.Drawing.Point(357, 91)
        Me.TxtSurName.MaxLength = 15
        Me.TxtSurName.Name = "TxtSurName"
        Me.TxtSurName.ReadOnly = True
        Me.TxtSurName.Size = New System.Drawing.Size(400, 19)
        Me.TxtSurName.TabIndex = 44
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(269, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 18)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Surgery Date"
        '
        'DgvSurgery
        '
        Me.DgvSurgery.AllowUserToAddRows = False
        Me.DgvSurgery.AllowUserToDeleteRows = False
        Me.DgvSurgery.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgvSurgery.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSurgery.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColIpa, Me.ColEye, Me.ColIcd, Me.ColSurName, Me.ColSurDate})
        Me.DgvSurgery.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvSurgery.Location = New System.Drawing.Point(9, 116)
        Me.DgvSurgery.MultiSelect = False
        Me.DgvSurgery.Name = "DgvSurgery"
        Me.DgvSurgery.ReadOnly = True
        Me.DgvSurgery.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSurgery.Size = New System.Drawing.Size(860, 128)
        Me.DgvSurgery.TabIndex = 3
        '
        'ColIpa
        '
        Me.ColIpa.HeaderText = "IPA No."
        Me.ColIpa.Name = "ColIpa"
        Me.ColIpa.ReadOnly = True
        '
        'ColEye
        '
        Me.ColEye.HeaderText = "Eye"
        Me.ColEye.Name = "ColEye"
        Me.ColEye.ReadOnly = True
        Me.ColEye.Width = 50
        '
        'ColIcd
        '
        Me.ColIcd.HeaderText = "ICD Code"
        Me.ColIcd.Name = "ColIcd"
        Me.ColIcd.ReadOnly = True
        '
        'ColSurName
        '
        Me.ColSurName.HeaderText = "Surgery Name"
        Me.ColSurName.Name = "ColSurName"
        Me.ColSurName.ReadOnly = True
        Me.ColSurName.Width = 350
        '
        'ColSurDate
        '
        Me.ColSurDate.HeaderText = "Surgery Date"
        Me.ColSurDate.Name = "ColSurDate"
        Me.ColSurDate.ReadOnly = True
        Me.ColSurDate.Width = 150
        '
        'TxtSurDate
        '
        Me.TxtSurDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSurDate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSurDate.Enabled = False
        Me.TxtSurDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSurDate.Location = New System.Drawing.Point(590, 59)
        Me.TxtSurDate.MaxLength = 15
        Me.TxtSurDate.Name = "TxtSurDate"
        Me.TxtSurDate.ReadOnly = True
        Me.TxtSurDate.Size = New System.Drawing.Size(167, 19)
        Me.TxtSurDate.TabIndex = 42
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(502, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 18)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "Surgery Date"
        '
        'TxtIcdCode
        '
        Me.TxtIcdCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtIcdCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIcdCode.Enabled = False
        Me.TxtIcdCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIcdCode.Location = New System.Drawing.Point(356, 59)
        Me.TxtIcdCode.MaxLength = 15
        Me.TxtIcdCode.Name = "TxtIcdCode"
        Me.TxtIcdCode.ReadOnly = True
        Me.TxtIcdCode.Size = New System.Drawing.Size(142, 19)
        Me.TxtIcdCode.TabIndex = 40
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(293, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 18)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "ICD Code"
        '
        'TxtEye
        '
        Me.TxtEye.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtEye.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEye.Enabled = False
        Me.TxtEye.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEye.Location = New System.Drawing.Point(239, 59)
        Me.TxtEye.MaxLength = 15
        Me.TxtEye.Name = "TxtEye"
        Me.TxtEye.ReadOnly = True
        Me.TxtEye.Size = New System.Drawing.Size(51, 19)
        Me.TxtEye.TabIndex = 38
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(209, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 18)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Eye"
        '
        'TxtGender
        '
        Me.TxtGender.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtGender.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGender.Enabled = False
        Me.TxtGender.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGender.Location = New System.Drawing.Point(816, 18)
        Me.TxtGender.MaxLength = 15
        Me.TxtGender.Name = "TxtGender"
        Me.TxtGender.ReadOnly = True
        Me.TxtGender.Size = New System.Drawing.Size(45, 19)
        Me.TxtGender.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(761, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 18)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Gender"
        '
        'TxtAge
        '
        Me.TxtAge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAge.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAge.Enabled = False
        Me.TxtAge.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAge.Location = New System.Drawing.Point(712, 16)
        Me.TxtAge.MaxLength = 15
        Me.TxtAge.Name = "TxtAge"
        Me.TxtAge.ReadOnly = True
        Me.TxtAge.Size = New System.Drawing.Size(46, 19)
        Me.TxtAge.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(677, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 18)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Age"
        '
        'TxtNextKin
        '
        Me.TxtNextKin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtNextKin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNextKin.Enabled = False
        Me.TxtNextKin.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextKin.Location = New System.Drawing.Point(399, 14)
        Me.TxtNextKin.MaxLength = 15
        Me.TxtNextKin.Name = "TxtNextKin"
        Me.TxtNextKin.ReadOnly = True
        Me.TxtNextKin.Size = New System.Drawing.Size(251, 19)
        Me.TxtNextKin.TabIndex = 29
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(312, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 18)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Next_of_Kin"
        '
        'TxtName
        '
        Me.TxtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtName.Enabled = False
        Me.TxtName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtName.Location = New System.Drawing.Point(48, 13)
        Me.TxtName.MaxLength = 15
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(260, 19)
        Me.TxtName.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 18)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Name"
        '
        'TxtIpaNo
        '
        Me.TxtIpaNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtIpaNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIpaNo.Enabled = False
        Me.TxtIpaNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIpaNo.Location = New System.Drawing.Point(61, 57)
        Me.TxtIpaNo.MaxLength = 15
        Me.TxtIpaNo.Name = "TxtIpaNo"
        Me.TxtIpaNo.ReadOnly = True
        Me.TxtIpaNo.Size = New System.Drawing.Size(142, 19)
        Me.TxtIpaNo.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 18)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "IPA No."
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtRemark)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.TxtAstigmatism)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.CmbPHVALE)
        Me.GroupBox3.Controls.Add(Me.CmbBCVALE)
        Me.GroupBox3.Controls.Add(Me.CmbAxisLE)
        Me.GroupBox3.Controls.Add(Me.CmbCylLE)
        Me.GroupBox3.Controls.Add(Me.CmbSphLE)
        Me.GroupBox3.Controls.Add(Me.CmbPHVARE)
        Me.GroupBox3.Controls.Add(Me.CmbBCVARE)
        Me.GroupBox3.Controls.Add(Me.CmbAxisRE)
        Me.GroupBox3.Controls.Add(Me.CmbCylRE)
        Me.GroupBox3.Controls.Add(Me.CmbSphRE)
        Me.GroupBox3.Controls.Add(Me.CmbPresentingVALE)
        Me.GroupBox3.Controls.Add(Me.CmbPresentingVARE)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.ChkGlass)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 500)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(875, 127)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        '
        'TxtRemark
        '
        Me.TxtRemark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRemark.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRemark.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemark.Location = New System.Drawing.Point(527, 93)
        Me.TxtRemark.MaxLength = 15
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.Size = New System.Drawing.Size(315, 26)
        Me.TxtRemark.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(376, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(147, 18)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "Remarks for V/A < 6/18"
        '
        'TxtAstigmatism
        '
        Me.TxtAstigmatism.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAstigmatism.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAstigmatism.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAstigmatism.Location = New System.Drawing.Point(178, 94)
        Me.TxtAstigmatism.MaxLength = 15
        Me.TxtAstigmatism.Name = "TxtAstigmatism"
        Me.TxtAstigmatism.Size = New System.Drawing.Size(192, 26)
        Me.TxtAstigmatism.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(46, 98)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(122, 18)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Astigmatism (In D)"
        '
        'CmbPHVALE
        '
        Me.CmbPHVALE.FormattingEnabled = True
        Me.CmbPHVALE.Location = New System.Drawing.Point(745, 67)
        Me.CmbPHVALE.Name = "CmbPHVALE"
        Me.CmbPHVALE.Size = New System.Drawing.Size(94, 21)
        Me.CmbPHVALE.TabIndex = 17
        '
        'CmbBCVALE
        '
        Me.CmbBCVALE.FormattingEnabled = True
        Me.CmbBCVALE.Location = New System.Drawing.Point(604, 67)
        Me.CmbBCVALE.Name = "CmbBCVALE"
        Me.CmbBCVALE.Size = New System.Drawing.Size(109, 21)
        Me.CmbBCVALE.TabIndex = 16
        '
        'CmbAxisLE
        '
        Me.CmbAxisLE.FormattingEnabled = True
        Me.CmbAxisLE.Location = New System.Drawing.Point(506, 67)
        Me.CmbAxisLE.Name = "CmbAxisLE"
        Me.CmbAxisLE.Size = New System.Drawing.Size(87, 21)
        Me.CmbAxisLE.TabIndex = 15
        '
        'CmbCylLE
        '
        Me.CmbCylLE.FormattingEnabled = True
        Me.CmbCylLE.Location = New System.Drawing.Point(406, 67)
        Me.CmbCylLE.Name = "CmbCylLE"
        Me.CmbCylLE.Size = New System.Drawing.Size(87, 21)
        Me.CmbCylLE.TabIndex = 14
        '
        'CmbSphLE
        '
        Me.CmbSphLE.FormattingEnabled = True
        Me.CmbSphLE.Location = New System.Drawing.Point(303, 67)
        Me.CmbSphLE.Name = "CmbSphLE"
        Me.CmbSphLE.Size = New System.Drawing.Size(87, 21)
        Me.CmbSphLE.TabIndex = 13
        '
        'CmbPHVARE
        '
        Me.CmbPHVARE.FormattingEnabled = True
        Me.CmbPHVARE.Location = New System.Drawing.Point(745, 40)
        Me.CmbPHVARE.Name = "CmbPHVARE"
        Me.CmbPHVARE.Size = New System.Drawing.Size(94, 21)
        Me.CmbPHVARE.TabIndex = 11
        '
        'CmbBCVARE
        '
        Me.CmbBCVARE.FormattingEnabled = True
        Me.CmbBCVARE.Location = New System.Drawing.Point(604, 40)
        Me.CmbBCVARE.Name = "CmbBCVARE"
        Me.CmbBCVARE.Size = New System.Drawing.Size(109, 21)
        Me.CmbBCVARE.TabIndex = 10
        '
        'CmbAxisRE
        '
        Me.CmbAxisRE.FormattingEnabled = True
        Me.CmbAxisRE.Location = New System.Drawing.Point(506, 40)
        Me.CmbAxisRE.Name = "CmbAxisRE"
        Me.CmbAxisRE.Size = New System.Drawing.Size(87, 21)
        Me.CmbAxisRE.TabIndex = 9
        '
        'CmbCylRE
        '
        Me.CmbCylRE.FormattingEnabled = True
        Me.CmbCylRE.Location = New System.Drawing.Point(406, 40)
        Me.CmbCylRE.Name = "CmbCylRE"
        Me.CmbCylRE.Size = New System.Drawing.Size(87, 21)
        Me.CmbCylRE.TabIndex = 8
        '
        'CmbSphRE
        '
        Me.CmbSphRE.FormattingEnabled = True
        Me.CmbSphRE.Location = New System.Drawing.Point(303, 40)
        Me.CmbSphRE.Name = "CmbSphRE"
        Me.CmbSphRE.Size = New System.Drawing.Size(87, 21)
        Me.CmbSphRE.TabIndex = 7
        '
        'CmbPresentingVALE
        '
        Me.CmbPresentingVALE.FormattingEnabled = True
        Me.CmbPresentingVALE.Location = New System.Drawing.Point(178, 67)
        Me.CmbPresentingVALE.Name = "CmbPresentingVALE"
        Me.CmbPresentingVALE.Size = New System.Drawing.Size(87, 21)
        Me.CmbPresentingVALE.TabIndex = 12
        '
        'CmbPresentingVARE
        '
        Me.CmbPresentingVARE.FormattingEnabled = True
        Me.CmbPresentingVARE.Location = New System.Drawing.Point(178, 41)
        Me.CmbPresentingVARE.Name = "CmbPresentingVARE"
        Me.CmbPresentingVARE.Size = New System.Drawing.Size(87, 21)
        Me.CmbPresentingVARE.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(131, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 18)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Left"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(122, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 18)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Right"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(740, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 18)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Vision With PH"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(600, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 18)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Best Corrected VA"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(528, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 18)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Axis"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(432, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 18)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "CYL"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(322, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 18)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "SPH"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(174, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(116, 18)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Presenting Vision"
        '
        'ChkGlass
        '
        Me.ChkGlass.AutoSize = True
        Me.ChkGlass.Location = New System.Drawing.Point(9, 19)
        Me.ChkGlass.Name = "ChkGlass"
        Me.ChkGlass.Size = New System.Drawing.Size(95, 17)
        Me.ChkGlass.TabIndex = 5
        Me.ChkGlass.Text = "Wearing Glass"
        Me.ChkGlass.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Location = New System.Drawing.Point(913, 60)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(70, 23)
        Me.BtnNew.TabIndex = 0
        Me.BtnNew.Text = "New"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnEdit
        '
        Me.BtnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEdit.Location = New System.Drawing.Point(913, 101)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(70, 23)
        Me.BtnEdit.TabIndex = 22
        Me.BtnEdit.Text = "Edit"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(913, 146)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(70, 23)
        Me.BtnCancel.TabIndex = 21
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Enabled = False
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(913, 188)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(70, 23)
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(913, 228)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(70, 23)
        Me.BtnClose.TabIndex = 23
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'DtpFUPVisit
        '
        Me.DtpFUPVisit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFUPVisit.Location = New System.Drawing.Point(152, 23)
        Me.DtpFUPVisit.Name = "DtpFUPVisit"
        Me.DtpFUPVisit.Size = New System.Drawing.Size(104, 20)
        Me.DtpFUPVisit.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 18)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Followup Visit Date"
        '
        'LblLastDate
        '
        Me.LblLastDate.AutoSize = True
        Me.LblLastDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLastDate.Location = New System.Drawing.Point(16, 484)
        Me.LblLastDate.Name = "LblLastDate"
        Me.LblLastDate.Size = New System.Drawing.Size(128, 18)
        Me.LblLastDate.TabIndex = 49
        Me.LblLastDate.Text = "Last Followup Entry"
        '
        'LblDuplicate
        '
        Me.LblDuplicate.AutoSize = True
        Me.LblDuplicate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDuplicate.Location = New System.Drawing.Point(712, 26)
        Me.LblDuplicate.Name = "LblDuplicate"
        Me.LblDuplicate.Size = New System.Drawing.Size(32, 18)
        Me.LblDuplicate.TabIndex = 50
        Me.LblDuplicate.Text = "XXX"
        Me.LblDuplicate.Visible = False
        '
        'FollowupEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 639)
        Me.Controls.Add(Me.LblDuplicate)
        Me.Controls.Add(Me.LblLastDate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DtpFUPVisit)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "FollowupEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FollowupEntry"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.DgvPreVisit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCompDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.DgvSurgery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtMrNo As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TxtIpaNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtNextKin As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtGender As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtAge As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DgvSurgery As System.Windows.Forms.DataGridView
    Friend WithEvents ColIpa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEye As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIcd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSurName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSurDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtSurName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtSurDate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtIcdCode As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtEye As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ChkGlass As System.Windows.Forms.CheckBox
    Friend WithEvents CmbAxisLE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCylLE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbSphLE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbPHVARE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbBCVARE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAxisRE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCylRE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbSphRE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbPresentingVALE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbPresentingVARE As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CmbPHVALE As System.Windows.Forms.ComboBox
    Friend WithEvents CmbBCVALE As System.Windows.Forms.ComboBox
    Friend WithEvents TxtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtAstigmatism As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnComplication As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnNo As System.Windows.Forms.Button
    Friend WithEvents BtnYes As System.Windows.Forms.Button
    Friend WithEvents TxtCompRemark As System.Windows.Forms.TextBox
    Friend WithEvents CmbComplication As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DgvCompDetail As System.Windows.Forms.DataGridView
    Friend WithEvents LblLastDate As System.Windows.Forms.Label
    Friend WithEvents LblDuplicate As System.Windows.Forms.Label
    Friend WithEvents ColDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColComplication As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents DgvPreVisit As System.Windows.Forms.DataGridView
    Friend WithEvents BtnPreDetails As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ColOPNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColVisit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOEye As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents DtpFUPVisit As System.Windows.Forms.DateTimePicker

End Class
