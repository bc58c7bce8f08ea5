<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateOrder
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
        Me.components = New System.ComponentModel.Container()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Txt_DT = New System.Windows.Forms.TextBox()
        Me.Cmb_OD = New System.Windows.Forms.ComboBox()
        Me.Cmb_PatientType = New System.Windows.Forms.ComboBox()
        Me.DTP_OD = New System.Windows.Forms.DateTimePicker()
        Me.Dtp_dd = New System.Windows.Forms.DateTimePicker()
        Me.Cmb_OpticalShop = New System.Windows.Forms.ComboBox()
        Me.Txt_OrderTime = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_OrderNo = New System.Windows.Forms.TextBox()
        Me.Txt_SerNo = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Txt_Sex = New System.Windows.Forms.TextBox()
        Me.Txt_State = New System.Windows.Forms.TextBox()
        Me.Txt_District = New System.Windows.Forms.TextBox()
        Me.Txt_Age = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_NOK = New System.Windows.Forms.TextBox()
        Me.Txt_TALUK = New System.Windows.Forms.TextBox()
        Me.Txt_VP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_PName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmblds = New System.Windows.Forms.ComboBox()
        Me.cmblns = New System.Windows.Forms.ComboBox()
        Me.cmbla = New System.Windows.Forms.ComboBox()
        Me.cmblc = New System.Windows.Forms.ComboBox()
        Me.cmblenv = New System.Windows.Forms.ComboBox()
        Me.cmbledv = New System.Windows.Forms.ComboBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbrds = New System.Windows.Forms.ComboBox()
        Me.cmbrns = New System.Windows.Forms.ComboBox()
        Me.cmbra = New System.Windows.Forms.ComboBox()
        Me.cmbrc = New System.Windows.Forms.ComboBox()
        Me.cmbrenv = New System.Windows.Forms.ComboBox()
        Me.cmbredv = New System.Windows.Forms.ComboBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Txt_INSTRUCTION = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Cmb_grade = New System.Windows.Forms.ComboBox()
        Me.Cmb_auth = New System.Windows.Forms.ComboBox()
        Me.Cmb_remark = New System.Windows.Forms.ComboBox()
        Me.Cmb_Ftt = New System.Windows.Forms.ComboBox()
        Me.Cmb_GT = New System.Windows.Forms.ComboBox()
        Me.Cmb_FT = New System.Windows.Forms.ComboBox()
        Me.Cmb_fitted = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Txt_FTTA = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Txt_FA = New System.Windows.Forms.TextBox()
        Me.Txt_GA = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Txt_DP = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Txt_DA = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Txt_B = New System.Windows.Forms.TextBox()
        Me.Txt_PA = New System.Windows.Forms.TextBox()
        Me.Txt_NA = New System.Windows.Forms.TextBox()
        Me.Txt_TA = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Cmb_Prepare = New System.Windows.Forms.ComboBox()
        Me.Cmb_DOC = New System.Windows.Forms.ComboBox()
        Me.Cmb_OOC = New System.Windows.Forms.ComboBox()
        Me.Txt_DB = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Txt_RegNo = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.Button1.FlatAppearance.BorderSize = 3
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(988, 653)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(568, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 19)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "O/D Status"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(279, -1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 19)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Patient Type"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 19)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Optical Shop"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(568, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 19)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Order No"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(569, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 19)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Ser No"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Txt_DT)
        Me.Panel1.Controls.Add(Me.Cmb_OD)
        Me.Panel1.Controls.Add(Me.Cmb_PatientType)
        Me.Panel1.Controls.Add(Me.DTP_OD)
        Me.Panel1.Controls.Add(Me.Dtp_dd)
        Me.Panel1.Controls.Add(Me.Cmb_OpticalShop)
        Me.Panel1.Controls.Add(Me.Txt_OrderTime)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Txt_OrderNo)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Txt_SerNo)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Location = New System.Drawing.Point(12, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(812, 67)
        Me.Panel1.TabIndex = 22
        '
        'Txt_DT
        '
        Me.Txt_DT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DT.Location = New System.Drawing.Point(386, 43)
        Me.Txt_DT.Name = "Txt_DT"
        Me.Txt_DT.Size = New System.Drawing.Size(157, 20)
        Me.Txt_DT.TabIndex = 8
        '
        'Cmb_OD
        '
        Me.Cmb_OD.BackColor = System.Drawing.Color.White
        Me.Cmb_OD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_OD.Enabled = False
        Me.Cmb_OD.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_OD.FormattingEnabled = True
        Me.Cmb_OD.Items.AddRange(New Object() {"CANCEL", "DELIVERY", "ORDER", "REFUND"})
        Me.Cmb_OD.Location = New System.Drawing.Point(652, 42)
        Me.Cmb_OD.Name = "Cmb_OD"
        Me.Cmb_OD.Size = New System.Drawing.Size(150, 22)
        Me.Cmb_OD.Sorted = True
        Me.Cmb_OD.TabIndex = 11
        '
        'Cmb_PatientType
        '
        Me.Cmb_PatientType.BackColor = System.Drawing.Color.White
        Me.Cmb_PatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PatientType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_PatientType.FormattingEnabled = True
        Me.Cmb_PatientType.Location = New System.Drawing.Point(387, -1)
        Me.Cmb_PatientType.Name = "Cmb_PatientType"
        Me.Cmb_PatientType.Size = New System.Drawing.Size(156, 22)
        Me.Cmb_PatientType.Sorted = True
        Me.Cmb_PatientType.TabIndex = 6
        '
        'DTP_OD
        '
        Me.DTP_OD.Enabled = False
        Me.DTP_OD.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_OD.Location = New System.Drawing.Point(102, 22)
        Me.DTP_OD.Name = "DTP_OD"
        Me.DTP_OD.Size = New System.Drawing.Size(145, 20)
        Me.DTP_OD.TabIndex = 4
        '
        'Dtp_dd
        '
        Me.Dtp_dd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_dd.Location = New System.Drawing.Point(102, 43)
        Me.Dtp_dd.Name = "Dtp_dd"
        Me.Dtp_dd.Size = New System.Drawing.Size(145, 20)
        Me.Dtp_dd.TabIndex = 5
        '
        'Cmb_OpticalShop
        '
        Me.Cmb_OpticalShop.BackColor = System.Drawing.Color.White
        Me.Cmb_OpticalShop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_OpticalShop.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_OpticalShop.FormattingEnabled = True
        Me.Cmb_OpticalShop.Location = New System.Drawing.Point(102, -1)
        Me.Cmb_OpticalShop.Name = "Cmb_OpticalShop"
        Me.Cmb_OpticalShop.Size = New System.Drawing.Size(145, 22)
        Me.Cmb_OpticalShop.Sorted = True
        Me.Cmb_OpticalShop.TabIndex = 3
        '
        'Txt_OrderTime
        '
        Me.Txt_OrderTime.Enabled = False
        Me.Txt_OrderTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OrderTime.Location = New System.Drawing.Point(386, 22)
        Me.Txt_OrderTime.Name = "Txt_OrderTime"
        Me.Txt_OrderTime.Size = New System.Drawing.Size(157, 20)
        Me.Txt_OrderTime.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(279, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 19)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Delivery Time"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(279, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 19)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Order Time"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(2, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 19)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Delivery Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 19)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Order Date"
        '
        'Txt_OrderNo
        '
        Me.Txt_OrderNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_OrderNo.Enabled = False
        Me.Txt_OrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OrderNo.Location = New System.Drawing.Point(652, 21)
        Me.Txt_OrderNo.Name = "Txt_OrderNo"
        Me.Txt_OrderNo.Size = New System.Drawing.Size(150, 20)
        Me.Txt_OrderNo.TabIndex = 10
        '
        'Txt_SerNo
        '
        Me.Txt_SerNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SerNo.Location = New System.Drawing.Point(651, 1)
        Me.Txt_SerNo.Name = "Txt_SerNo"
        Me.Txt_SerNo.Size = New System.Drawing.Size(151, 20)
        Me.Txt_SerNo.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_Sex)
        Me.GroupBox1.Controls.Add(Me.Txt_State)
        Me.GroupBox1.Controls.Add(Me.Txt_District)
        Me.GroupBox1.Controls.Add(Me.Txt_Age)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Txt_NOK)
        Me.GroupBox1.Controls.Add(Me.Txt_TALUK)
        Me.GroupBox1.Controls.Add(Me.Txt_VP)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Txt_PName)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(811, 84)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Personal Detail"
        '
        'Txt_Sex
        '
        Me.Txt_Sex.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Sex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sex.Location = New System.Drawing.Point(614, 35)
        Me.Txt_Sex.MaxLength = 1
        Me.Txt_Sex.Name = "Txt_Sex"
        Me.Txt_Sex.Size = New System.Drawing.Size(74, 20)
        Me.Txt_Sex.TabIndex = 17
        '
        'Txt_State
        '
        Me.Txt_State.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_State.Location = New System.Drawing.Point(655, 56)
        Me.Txt_State.Name = "Txt_State"
        Me.Txt_State.Size = New System.Drawing.Size(150, 20)
        Me.Txt_State.TabIndex = 19
        '
        'Txt_District
        '
        Me.Txt_District.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_District.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_District.Location = New System.Drawing.Point(454, 56)
        Me.Txt_District.Name = "Txt_District"
        Me.Txt_District.Size = New System.Drawing.Size(150, 20)
        Me.Txt_District.TabIndex = 18
        '
        'Txt_Age
        '
        Me.Txt_Age.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Age.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Age.Location = New System.Drawing.Point(454, 35)
        Me.Txt_Age.MaxLength = 3
        Me.Txt_Age.Name = "Txt_Age"
        Me.Txt_Age.Size = New System.Drawing.Size(65, 20)
        Me.Txt_Age.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(547, 37)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 19)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Sex"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(607, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 19)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "State"
        '
        'Txt_NOK
        '
        Me.Txt_NOK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_NOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NOK.Location = New System.Drawing.Point(454, 14)
        Me.Txt_NOK.Name = "Txt_NOK"
        Me.Txt_NOK.Size = New System.Drawing.Size(233, 20)
        Me.Txt_NOK.TabIndex = 15
        '
        'Txt_TALUK
        '
        Me.Txt_TALUK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_TALUK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TALUK.Location = New System.Drawing.Point(103, 57)
        Me.Txt_TALUK.Name = "Txt_TALUK"
        Me.Txt_TALUK.Size = New System.Drawing.Size(233, 20)
        Me.Txt_TALUK.TabIndex = 14
        '
        'Txt_VP
        '
        Me.Txt_VP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_VP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_VP.Location = New System.Drawing.Point(103, 36)
        Me.Txt_VP.Name = "Txt_VP"
        Me.Txt_VP.Size = New System.Drawing.Size(233, 20)
        Me.Txt_VP.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(6, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 19)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Taluk"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(358, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 19)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "District"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(358, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 19)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Age"
        '
        'Txt_PName
        '
        Me.Txt_PName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_PName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PName.Location = New System.Drawing.Point(103, 15)
        Me.Txt_PName.Name = "Txt_PName"
        Me.Txt_PName.Size = New System.Drawing.Size(233, 20)
        Me.Txt_PName.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(4, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 19)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Villege-Post"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(358, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 19)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Next Of Kin"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(3, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 19)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Patient Name"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.TextBox24)
        Me.Panel2.Controls.Add(Me.TextBox25)
        Me.Panel2.Location = New System.Drawing.Point(12, 188)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(812, 94)
        Me.Panel2.TabIndex = 83
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmblds)
        Me.GroupBox3.Controls.Add(Me.cmblns)
        Me.GroupBox3.Controls.Add(Me.cmbla)
        Me.GroupBox3.Controls.Add(Me.cmblc)
        Me.GroupBox3.Controls.Add(Me.cmblenv)
        Me.GroupBox3.Controls.Add(Me.cmbledv)
        Me.GroupBox3.Controls.Add(Me.TextBox31)
        Me.GroupBox3.Controls.Add(Me.TextBox32)
        Me.GroupBox3.Controls.Add(Me.TextBox33)
        Me.GroupBox3.Controls.Add(Me.TextBox34)
        Me.GroupBox3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(453, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(345, 92)
        Me.GroupBox3.TabIndex = 117
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Left Eye"
        '
        'cmblds
        '
        Me.cmblds.BackColor = System.Drawing.Color.White
        Me.cmblds.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmblds.FormattingEnabled = True
        Me.cmblds.Location = New System.Drawing.Point(6, 38)
        Me.cmblds.MaxDropDownItems = 15
        Me.cmblds.Name = "cmblds"
        Me.cmblds.Size = New System.Drawing.Size(76, 22)
        Me.cmblds.Sorted = True
        Me.cmblds.TabIndex = 26
        '
        'cmblns
        '
        Me.cmblns.BackColor = System.Drawing.Color.White
        Me.cmblns.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmblns.FormattingEnabled = True
        Me.cmblns.Location = New System.Drawing.Point(6, 64)
        Me.cmblns.MaxDropDownItems = 15
        Me.cmblns.Name = "cmblns"
        Me.cmblns.Size = New System.Drawing.Size(76, 22)
        Me.cmblns.Sorted = True
        Me.cmblns.TabIndex = 27
        '
        'cmbla
        '
        Me.cmbla.BackColor = System.Drawing.Color.White
        Me.cmbla.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbla.FormattingEnabled = True
        Me.cmbla.Location = New System.Drawing.Point(172, 40)
        Me.cmbla.MaxDropDownItems = 15
        Me.cmbla.Name = "cmbla"
        Me.cmbla.Size = New System.Drawing.Size(76, 22)
        Me.cmbla.TabIndex = 29
        '
        'cmblc
        '
        Me.cmblc.BackColor = System.Drawing.Color.White
        Me.cmblc.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmblc.FormattingEnabled = True
        Me.cmblc.Location = New System.Drawing.Point(89, 38)
        Me.cmblc.MaxDropDownItems = 15
        Me.cmblc.Name = "cmblc"
        Me.cmblc.Size = New System.Drawing.Size(76, 22)
        Me.cmblc.TabIndex = 28
        '
        'cmblenv
        '
        Me.cmblenv.BackColor = System.Drawing.Color.White
        Me.cmblenv.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmblenv.FormattingEnabled = True
        Me.cmblenv.Location = New System.Drawing.Point(258, 64)
        Me.cmblenv.MaxDropDownItems = 15
        Me.cmblenv.Name = "cmblenv"
        Me.cmblenv.Size = New System.Drawing.Size(76, 22)
        Me.cmblenv.Sorted = True
        Me.cmblenv.TabIndex = 31
        '
        'cmbledv
        '
        Me.cmbledv.BackColor = System.Drawing.Color.White
        Me.cmbledv.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbledv.FormattingEnabled = True
        Me.cmbledv.Location = New System.Drawing.Point(258, 38)
        Me.cmbledv.MaxDropDownItems = 15
        Me.cmbledv.Name = "cmbledv"
        Me.cmbledv.Size = New System.Drawing.Size(76, 22)
        Me.cmbledv.Sorted = True
        Me.cmbledv.TabIndex = 30
        '
        'TextBox31
        '
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.Enabled = False
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.Location = New System.Drawing.Point(275, 18)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(53, 15)
        Me.TextBox31.TabIndex = 14
        Me.TextBox31.Text = "Vision"
        '
        'TextBox32
        '
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox32.Enabled = False
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.Location = New System.Drawing.Point(185, 18)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(53, 15)
        Me.TextBox32.TabIndex = 13
        Me.TextBox32.Text = "Axis"
        '
        'TextBox33
        '
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox33.Enabled = False
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.Location = New System.Drawing.Point(101, 18)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(53, 15)
        Me.TextBox33.TabIndex = 12
        Me.TextBox33.Text = "CYL"
        '
        'TextBox34
        '
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox34.Enabled = False
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox34.Location = New System.Drawing.Point(6, 18)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(53, 15)
        Me.TextBox34.TabIndex = 11
        Me.TextBox34.Text = "SPH"
        '
        'TextBox24
        '
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Enabled = False
        Me.TextBox24.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(9, 67)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(69, 24)
        Me.TextBox24.TabIndex = 16
        Me.TextBox24.Text = "Near"
        '
        'TextBox25
        '
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Enabled = False
        Me.TextBox25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(9, 33)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(69, 28)
        Me.TextBox25.TabIndex = 15
        Me.TextBox25.Text = "Distance"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbrds)
        Me.GroupBox2.Controls.Add(Me.cmbrns)
        Me.GroupBox2.Controls.Add(Me.cmbra)
        Me.GroupBox2.Controls.Add(Me.cmbrc)
        Me.GroupBox2.Controls.Add(Me.cmbrenv)
        Me.GroupBox2.Controls.Add(Me.cmbredv)
        Me.GroupBox2.Controls.Add(Me.TextBox19)
        Me.GroupBox2.Controls.Add(Me.TextBox20)
        Me.GroupBox2.Controls.Add(Me.TextBox21)
        Me.GroupBox2.Controls.Add(Me.TextBox22)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(115, 189)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(345, 91)
        Me.GroupBox2.TabIndex = 113
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Right Eye"
        '
        'cmbrds
        '
        Me.cmbrds.BackColor = System.Drawing.Color.White
        Me.cmbrds.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbrds.Location = New System.Drawing.Point(6, 39)
        Me.cmbrds.MaxDropDownItems = 15
        Me.cmbrds.Name = "cmbrds"
        Me.cmbrds.Size = New System.Drawing.Size(76, 22)
        Me.cmbrds.Sorted = True
        Me.cmbrds.TabIndex = 20
        '
        'cmbrns
        '
        Me.cmbrns.BackColor = System.Drawing.Color.White
        Me.cmbrns.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbrns.FormattingEnabled = True
        Me.cmbrns.Location = New System.Drawing.Point(6, 67)
        Me.cmbrns.MaxDropDownItems = 15
        Me.cmbrns.Name = "cmbrns"
        Me.cmbrns.Size = New System.Drawing.Size(76, 22)
        Me.cmbrns.Sorted = True
        Me.cmbrns.TabIndex = 21
        '
        'cmbra
        '
        Me.cmbra.BackColor = System.Drawing.Color.White
        Me.cmbra.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbra.FormattingEnabled = True
        Me.cmbra.Location = New System.Drawing.Point(173, 39)
        Me.cmbra.MaxDropDownItems = 15
        Me.cmbra.Name = "cmbra"
        Me.cmbra.Size = New System.Drawing.Size(76, 22)
        Me.cmbra.TabIndex = 23
        '
        'cmbrc
        '
        Me.cmbrc.BackColor = System.Drawing.Color.White
        Me.cmbrc.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbrc.FormattingEnabled = True
        Me.cmbrc.Location = New System.Drawing.Point(88, 39)
        Me.cmbrc.MaxDropDownItems = 15
        Me.cmbrc.Name = "cmbrc"
        Me.cmbrc.Size = New System.Drawing.Size(76, 22)
        Me.cmbrc.TabIndex = 22
        '
        'cmbrenv
        '
        Me.cmbrenv.BackColor = System.Drawing.Color.White
        Me.cmbrenv.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbrenv.FormattingEnabled = True
        Me.cmbrenv.Location = New System.Drawing.Point(255, 67)
        Me.cmbrenv.MaxDropDownItems = 15
        Me.cmbrenv.Name = "cmbrenv"
        Me.cmbrenv.Size = New System.Drawing.Size(76, 22)
        Me.cmbrenv.Sorted = True
        Me.cmbrenv.TabIndex = 25
        '
        'cmbredv
        '
        Me.cmbredv.BackColor = System.Drawing.Color.White
        Me.cmbredv.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbredv.FormattingEnabled = True
        Me.cmbredv.Location = New System.Drawing.Point(255, 39)
        Me.cmbredv.MaxDropDownItems = 15
        Me.cmbredv.Name = "cmbredv"
        Me.cmbredv.Size = New System.Drawing.Size(76, 22)
        Me.cmbredv.Sorted = True
        Me.cmbredv.TabIndex = 24
        '
        'TextBox19
        '
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Enabled = False
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(275, 18)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(53, 15)
        Me.TextBox19.TabIndex = 14
        Me.TextBox19.Text = "Vision"
        '
        'TextBox20
        '
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Enabled = False
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(185, 18)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(53, 15)
        Me.TextBox20.TabIndex = 13
        Me.TextBox20.Text = "Axis"
        '
        'TextBox21
        '
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Enabled = False
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(101, 19)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(53, 15)
        Me.TextBox21.TabIndex = 12
        Me.TextBox21.Text = "CYL"
        '
        'TextBox22
        '
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Enabled = False
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(6, 18)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(53, 15)
        Me.TextBox22.TabIndex = 11
        Me.TextBox22.Text = "SPH"
        '
        'Txt_INSTRUCTION
        '
        Me.Txt_INSTRUCTION.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_INSTRUCTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_INSTRUCTION.ForeColor = System.Drawing.Color.Black
        Me.Txt_INSTRUCTION.Location = New System.Drawing.Point(432, 1)
        Me.Txt_INSTRUCTION.Name = "Txt_INSTRUCTION"
        Me.Txt_INSTRUCTION.Size = New System.Drawing.Size(187, 22)
        Me.Txt_INSTRUCTION.TabIndex = 37
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(350, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 19)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Instruction"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Cmb_grade)
        Me.Panel3.Controls.Add(Me.Cmb_auth)
        Me.Panel3.Controls.Add(Me.Cmb_remark)
        Me.Panel3.Controls.Add(Me.Cmb_Ftt)
        Me.Panel3.Controls.Add(Me.Cmb_GT)
        Me.Panel3.Controls.Add(Me.Cmb_FT)
        Me.Panel3.Controls.Add(Me.Cmb_fitted)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Txt_INSTRUCTION)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.Txt_FTTA)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.Txt_FA)
        Me.Panel3.Controls.Add(Me.Txt_GA)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Location = New System.Drawing.Point(12, 284)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(812, 73)
        Me.Panel3.TabIndex = 114
        '
        'Cmb_grade
        '
        Me.Cmb_grade.BackColor = System.Drawing.Color.White
        Me.Cmb_grade.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Cmb_grade.FormattingEnabled = True
        Me.Cmb_grade.Location = New System.Drawing.Point(694, 1)
        Me.Cmb_grade.Name = "Cmb_grade"
        Me.Cmb_grade.Size = New System.Drawing.Size(114, 22)
        Me.Cmb_grade.TabIndex = 40
        '
        'Cmb_auth
        '
        Me.Cmb_auth.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_auth.FormattingEnabled = True
        Me.Cmb_auth.Location = New System.Drawing.Point(624, 47)
        Me.Cmb_auth.Name = "Cmb_auth"
        Me.Cmb_auth.Size = New System.Drawing.Size(185, 22)
        Me.Cmb_auth.Sorted = True
        Me.Cmb_auth.TabIndex = 42
        '
        'Cmb_remark
        '
        Me.Cmb_remark.BackColor = System.Drawing.Color.White
        Me.Cmb_remark.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_remark.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Cmb_remark.FormattingEnabled = True
        Me.Cmb_remark.Location = New System.Drawing.Point(694, 24)
        Me.Cmb_remark.Name = "Cmb_remark"
        Me.Cmb_remark.Size = New System.Drawing.Size(115, 22)
        Me.Cmb_remark.TabIndex = 41
        '
        'Cmb_Ftt
        '
        Me.Cmb_Ftt.BackColor = System.Drawing.Color.White
        Me.Cmb_Ftt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Ftt.Enabled = False
        Me.Cmb_Ftt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Ftt.FormattingEnabled = True
        Me.Cmb_Ftt.Items.AddRange(New Object() {"NULL"})
        Me.Cmb_Ftt.Location = New System.Drawing.Point(432, 24)
        Me.Cmb_Ftt.MaxDropDownItems = 15
        Me.Cmb_Ftt.Name = "Cmb_Ftt"
        Me.Cmb_Ftt.Size = New System.Drawing.Size(186, 22)
        Me.Cmb_Ftt.Sorted = True
        Me.Cmb_Ftt.TabIndex = 38
        '
        'Cmb_GT
        '
        Me.Cmb_GT.BackColor = System.Drawing.Color.White
        Me.Cmb_GT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GT.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_GT.FormattingEnabled = True
        Me.Cmb_GT.Items.AddRange(New Object() {"NULL"})
        Me.Cmb_GT.Location = New System.Drawing.Point(45, 23)
        Me.Cmb_GT.Name = "Cmb_GT"
        Me.Cmb_GT.Size = New System.Drawing.Size(173, 22)
        Me.Cmb_GT.TabIndex = 33
        '
        'Cmb_FT
        '
        Me.Cmb_FT.BackColor = System.Drawing.Color.White
        Me.Cmb_FT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_FT.Enabled = False
        Me.Cmb_FT.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_FT.FormattingEnabled = True
        Me.Cmb_FT.Items.AddRange(New Object() {"NULL"})
        Me.Cmb_FT.Location = New System.Drawing.Point(45, 47)
        Me.Cmb_FT.MaxDropDownItems = 15
        Me.Cmb_FT.Name = "Cmb_FT"
        Me.Cmb_FT.Size = New System.Drawing.Size(173, 22)
        Me.Cmb_FT.Sorted = True
        Me.Cmb_FT.TabIndex = 34
        '
        'Cmb_fitted
        '
        Me.Cmb_fitted.BackColor = System.Drawing.Color.White
        Me.Cmb_fitted.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_fitted.FormattingEnabled = True
        Me.Cmb_fitted.Items.AddRange(New Object() {"Yes", "No"})
        Me.Cmb_fitted.Location = New System.Drawing.Point(108, -1)
        Me.Cmb_fitted.Name = "Cmb_fitted"
        Me.Cmb_fitted.Size = New System.Drawing.Size(87, 21)
        Me.Cmb_fitted.TabIndex = 32
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(546, 49)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 19)
        Me.Label39.TabIndex = 48
        Me.Label39.Text = "Authority"
        '
        'Txt_FTTA
        '
        Me.Txt_FTTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FTTA.ForeColor = System.Drawing.Color.Blue
        Me.Txt_FTTA.Location = New System.Drawing.Point(432, 47)
        Me.Txt_FTTA.Name = "Txt_FTTA"
        Me.Txt_FTTA.Size = New System.Drawing.Size(96, 22)
        Me.Txt_FTTA.TabIndex = 39
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(355, 49)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 19)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "Amount"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(619, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 19)
        Me.Label38.TabIndex = 47
        Me.Label38.Text = "Remark"
        '
        'Txt_FA
        '
        Me.Txt_FA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FA.ForeColor = System.Drawing.Color.Blue
        Me.Txt_FA.Location = New System.Drawing.Point(273, 48)
        Me.Txt_FA.Name = "Txt_FA"
        Me.Txt_FA.Size = New System.Drawing.Size(76, 22)
        Me.Txt_FA.TabIndex = 36
        '
        'Txt_GA
        '
        Me.Txt_GA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_GA.ForeColor = System.Drawing.Color.Blue
        Me.Txt_GA.Location = New System.Drawing.Point(273, 22)
        Me.Txt_GA.Name = "Txt_GA"
        Me.Txt_GA.Size = New System.Drawing.Size(76, 22)
        Me.Txt_GA.TabIndex = 35
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(215, 50)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 19)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "Amount"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(619, 1)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 19)
        Me.Label37.TabIndex = 46
        Me.Label37.Text = "Grade"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(215, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(61, 19)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Amount"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(350, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 19)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Fitted Type"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(-3, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 19)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "Frame"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(-3, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 19)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Glass"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(44, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 19)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Fitted:"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Txt_DP)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.Txt_DA)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Txt_B)
        Me.Panel4.Controls.Add(Me.Txt_PA)
        Me.Panel4.Controls.Add(Me.Txt_NA)
        Me.Panel4.Controls.Add(Me.Txt_TA)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Location = New System.Drawing.Point(12, 357)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(811, 50)
        Me.Panel4.TabIndex = 115
        '
        'Txt_DP
        '
        Me.Txt_DP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DP.ForeColor = System.Drawing.Color.Blue
        Me.Txt_DP.Location = New System.Drawing.Point(694, 24)
        Me.Txt_DP.Name = "Txt_DP"
        Me.Txt_DP.Size = New System.Drawing.Size(96, 22)
        Me.Txt_DP.TabIndex = 48
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(540, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(147, 19)
        Me.Label32.TabIndex = 55
        Me.Label32.Text = "Discount Percentage"
        '
        'Txt_DA
        '
        Me.Txt_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DA.ForeColor = System.Drawing.Color.Blue
        Me.Txt_DA.Location = New System.Drawing.Point(432, 25)
        Me.Txt_DA.Name = "Txt_DA"
        Me.Txt_DA.Size = New System.Drawing.Size(96, 22)
        Me.Txt_DA.TabIndex = 46
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(269, 25)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(124, 19)
        Me.Label31.TabIndex = 53
        Me.Label31.Text = "Discount Amount"
        '
        'Txt_B
        '
        Me.Txt_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_B.ForeColor = System.Drawing.Color.Blue
        Me.Txt_B.Location = New System.Drawing.Point(122, 24)
        Me.Txt_B.Name = "Txt_B"
        Me.Txt_B.Size = New System.Drawing.Size(96, 22)
        Me.Txt_B.TabIndex = 44
        '
        'Txt_PA
        '
        Me.Txt_PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PA.ForeColor = System.Drawing.Color.Blue
        Me.Txt_PA.Location = New System.Drawing.Point(432, 1)
        Me.Txt_PA.Name = "Txt_PA"
        Me.Txt_PA.Size = New System.Drawing.Size(96, 22)
        Me.Txt_PA.TabIndex = 45
        '
        'Txt_NA
        '
        Me.Txt_NA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NA.ForeColor = System.Drawing.Color.Blue
        Me.Txt_NA.Location = New System.Drawing.Point(694, 1)
        Me.Txt_NA.Name = "Txt_NA"
        Me.Txt_NA.Size = New System.Drawing.Size(96, 22)
        Me.Txt_NA.TabIndex = 47
        '
        'Txt_TA
        '
        Me.Txt_TA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TA.ForeColor = System.Drawing.Color.Blue
        Me.Txt_TA.Location = New System.Drawing.Point(122, 1)
        Me.Txt_TA.Name = "Txt_TA"
        Me.Txt_TA.Size = New System.Drawing.Size(96, 22)
        Me.Txt_TA.TabIndex = 43
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(5, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 19)
        Me.Label30.TabIndex = 48
        Me.Label30.Text = "Balance"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(537, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 19)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "Net Amount"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(269, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(116, 19)
        Me.Label28.TabIndex = 46
        Me.Label28.Text = "Prepaid Amount"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(3, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 19)
        Me.Label27.TabIndex = 45
        Me.Label27.Text = "Total Amount"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Cmb_Prepare)
        Me.Panel5.Controls.Add(Me.Cmb_DOC)
        Me.Panel5.Controls.Add(Me.Cmb_OOC)
        Me.Panel5.Controls.Add(Me.Txt_DB)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Location = New System.Drawing.Point(12, 407)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(810, 28)
        Me.Panel5.TabIndex = 116
        '
        'Cmb_Prepare
        '
        Me.Cmb_Prepare.BackColor = System.Drawing.Color.White
        Me.Cmb_Prepare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Prepare.FormattingEnabled = True
        Me.Cmb_Prepare.Items.AddRange(New Object() {"YES", "NO"})
        Me.Cmb_Prepare.Location = New System.Drawing.Point(720, 2)
        Me.Cmb_Prepare.Name = "Cmb_Prepare"
        Me.Cmb_Prepare.Size = New System.Drawing.Size(87, 21)
        Me.Cmb_Prepare.TabIndex = 52
        '
        'Cmb_DOC
        '
        Me.Cmb_DOC.BackColor = System.Drawing.Color.White
        Me.Cmb_DOC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DOC.FormattingEnabled = True
        Me.Cmb_DOC.Location = New System.Drawing.Point(352, 2)
        Me.Cmb_DOC.Name = "Cmb_DOC"
        Me.Cmb_DOC.Size = New System.Drawing.Size(87, 21)
        Me.Cmb_DOC.TabIndex = 50
        '
        'Cmb_OOC
        '
        Me.Cmb_OOC.BackColor = System.Drawing.Color.White
        Me.Cmb_OOC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_OOC.FormattingEnabled = True
        Me.Cmb_OOC.Location = New System.Drawing.Point(122, 2)
        Me.Cmb_OOC.Name = "Cmb_OOC"
        Me.Cmb_OOC.Size = New System.Drawing.Size(87, 21)
        Me.Cmb_OOC.TabIndex = 49
        '
        'Txt_DB
        '
        Me.Txt_DB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DB.ForeColor = System.Drawing.Color.Blue
        Me.Txt_DB.Location = New System.Drawing.Point(563, 1)
        Me.Txt_DB.Name = "Txt_DB"
        Me.Txt_DB.Size = New System.Drawing.Size(96, 22)
        Me.Txt_DB.TabIndex = 51
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(660, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 19)
        Me.Label35.TabIndex = 50
        Me.Label35.Text = "Prepare"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(436, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(125, 19)
        Me.Label36.TabIndex = 49
        Me.Label36.Text = "Delivery Balance"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(215, 1)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(132, 19)
        Me.Label34.TabIndex = 48
        Me.Label34.Text = "Delivery Operator"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(-2, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(114, 19)
        Me.Label33.TabIndex = 47
        Me.Label33.Text = "Order Operator"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.Location = New System.Drawing.Point(111, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 22)
        Me.Label40.TabIndex = 117
        Me.Label40.Text = "Reg No."
        '
        'Txt_RegNo
        '
        Me.Txt_RegNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_RegNo.Location = New System.Drawing.Point(216, 14)
        Me.Txt_RegNo.Name = "Txt_RegNo"
        Me.Txt_RegNo.Size = New System.Drawing.Size(164, 20)
        Me.Txt_RegNo.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Help
        Me.Button2.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(3, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 30)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Search"
        Me.ToolTip1.SetToolTip(Me.Button2, "Search Record")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Button3.Location = New System.Drawing.Point(1, 1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(69, 30)
        Me.Button3.TabIndex = 53
        Me.Button3.Text = "Update"
        Me.ToolTip1.SetToolTip(Me.Button3, "Update Record")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Button2)
        Me.Panel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(402, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(72, 35)
        Me.Panel6.TabIndex = 121
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Button3)
        Me.Panel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel7.Location = New System.Drawing.Point(476, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(74, 35)
        Me.Panel7.TabIndex = 122
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Button4)
        Me.Panel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel8.Location = New System.Drawing.Point(628, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(53, 35)
        Me.Panel8.TabIndex = 123
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.No
        Me.Button4.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Image = My.Resources.Resources.CriticalError
        Me.Button4.Location = New System.Drawing.Point(1, 1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(48, 30)
        Me.Button4.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.Button4, "Exit")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Clear.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clear.ForeColor = System.Drawing.Color.Fuchsia
        Me.Btn_Clear.Location = New System.Drawing.Point(1, 1)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(69, 30)
        Me.Btn_Clear.TabIndex = 54
        Me.Btn_Clear.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.Btn_Clear, "Clear Items")
        Me.Btn_Clear.UseVisualStyleBackColor = True
        '
        'DGV
        '
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(12, 436)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersWidth = 15
        Me.DGV.Size = New System.Drawing.Size(810, 130)
        Me.DGV.TabIndex = 2
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Btn_Clear)
        Me.Panel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel9.Location = New System.Drawing.Point(552, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(74, 35)
        Me.Panel9.TabIndex = 125
        '
        'UpdateOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(988, 653)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Txt_RegNo)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "UpdateOrder"
        Me.Text = "ORDER/DELIVERY UPDATE MASTER"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Txt_OrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SerNo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OrderTime As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_PName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_Sex As System.Windows.Forms.TextBox
    Friend WithEvents Txt_State As System.Windows.Forms.TextBox
    Friend WithEvents Txt_District As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Age As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_NOK As System.Windows.Forms.TextBox
    Friend WithEvents Txt_TALUK As System.Windows.Forms.TextBox
    Friend WithEvents Txt_VP As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_INSTRUCTION As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_FA As System.Windows.Forms.TextBox
    Friend WithEvents Txt_GA As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txt_FTTA As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Txt_B As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PA As System.Windows.Forms.TextBox
    Friend WithEvents Txt_NA As System.Windows.Forms.TextBox
    Friend WithEvents Txt_TA As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DA As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Txt_DP As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Txt_DB As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Txt_RegNo As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Cmb_OpticalShop As System.Windows.Forms.ComboBox
    Friend WithEvents DTP_OD As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dtp_dd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cmb_PatientType As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_OD As System.Windows.Forms.ComboBox
    Friend WithEvents cmbrds As System.Windows.Forms.ComboBox
    Friend WithEvents cmbrns As System.Windows.Forms.ComboBox
    Friend WithEvents cmbra As System.Windows.Forms.ComboBox
    Friend WithEvents cmbrc As System.Windows.Forms.ComboBox
    Friend WithEvents cmbrenv As System.Windows.Forms.ComboBox
    Friend WithEvents cmbredv As System.Windows.Forms.ComboBox
    Friend WithEvents cmblds As System.Windows.Forms.ComboBox
    Friend WithEvents cmblns As System.Windows.Forms.ComboBox
    Friend WithEvents cmbla As System.Windows.Forms.ComboBox
    Friend WithEvents cmblc As System.Windows.Forms.ComboBox
    Friend WithEvents cmblenv As System.Windows.Forms.ComboBox
    Friend WithEvents cmbledv As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_fitted As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_GT As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_FT As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Ftt As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_grade As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_auth As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_remark As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Prepare As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_DOC As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_OOC As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_DT As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
End Class
