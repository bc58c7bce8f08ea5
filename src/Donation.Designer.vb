<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Donation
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Donation))
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.LBL_NAME = New System.Windows.Forms.TextBox()
    Me.Lbl_PhotoNotAvailable = New System.Windows.Forms.Label()
    Me.Lbl_Age = New System.Windows.Forms.Label()
    Me.Lbl_Sex = New System.Windows.Forms.Label()
    Me.Lbl_Reg_Date = New System.Windows.Forms.Label()
    Me.Lbl_DOB = New System.Windows.Forms.Label()
    Me.Lbl_NOK = New System.Windows.Forms.Label()
    Me.Lbl_PhotoName = New System.Windows.Forms.Label()
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.LblFamily = New System.Windows.Forms.Label()
    Me.Lblf = New System.Windows.Forms.Label()
    Me.LblPANNO = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.Lbl_Group = New System.Windows.Forms.Label()
    Me.Lbl_Profession = New System.Windows.Forms.Label()
    Me.Lbl_Qualification = New System.Windows.Forms.Label()
    Me.Label32 = New System.Windows.Forms.Label()
    Me.Label35 = New System.Windows.Forms.Label()
    Me.Label38 = New System.Windows.Forms.Label()
    Me.Label39 = New System.Windows.Forms.Label()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.Lbl_Email2 = New System.Windows.Forms.Label()
    Me.Lbl_MobNo2 = New System.Windows.Forms.Label()
    Me.Lbl_FaxNo2 = New System.Windows.Forms.Label()
    Me.Lbl_PhoneNo2 = New System.Windows.Forms.Label()
    Me.Lbl_Email1 = New System.Windows.Forms.Label()
    Me.Lbl_MobNo1 = New System.Windows.Forms.Label()
    Me.Lbl_FaxNo1 = New System.Windows.Forms.Label()
    Me.Lbl_PhoneNo1 = New System.Windows.Forms.Label()
    Me.Label33 = New System.Windows.Forms.Label()
    Me.Label28 = New System.Windows.Forms.Label()
    Me.Label31 = New System.Windows.Forms.Label()
    Me.Label26 = New System.Windows.Forms.Label()
    Me.Label27 = New System.Windows.Forms.Label()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.Label29 = New System.Windows.Forms.Label()
    Me.Label30 = New System.Windows.Forms.Label()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.LBL_Taluk = New System.Windows.Forms.TextBox()
    Me.LBL_VP = New System.Windows.Forms.TextBox()
    Me.TxtAddress2 = New System.Windows.Forms.TextBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Lbl_Pincode = New System.Windows.Forms.Label()
    Me.Lbl_District = New System.Windows.Forms.Label()
    Me.Lbl_Country = New System.Windows.Forms.Label()
    Me.Lbl_State = New System.Windows.Forms.Label()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Btn_Donate = New System.Windows.Forms.Button()
    Me.Btn_Exit = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Button2 = New System.Windows.Forms.Button()
    Me.Button3 = New System.Windows.Forms.Button()
    Me.BtnCencelDonation = New System.Windows.Forms.Button()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.Timer1 = New System.Timers.Timer()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.Txt_RecieptNo = New System.Windows.Forms.MaskedTextBox()
    Me.Cmb_DonationHead = New System.Windows.Forms.ComboBox()
    Me.Cmb_DonationKind = New System.Windows.Forms.ComboBox()
    Me.Label61 = New System.Windows.Forms.Label()
    Me.Cmb_RemarkTo = New System.Windows.Forms.ComboBox()
    Me.Cmb_DonateTo = New System.Windows.Forms.ComboBox()
    Me.Label56 = New System.Windows.Forms.Label()
    Me.Label60 = New System.Windows.Forms.Label()
    Me.Label58 = New System.Windows.Forms.Label()
    Me.Label59 = New System.Windows.Forms.Label()
    Me.DTP1 = New System.Windows.Forms.DateTimePicker()
    Me.Label57 = New System.Windows.Forms.Label()
    Me.Txt_DonationKind = New System.Windows.Forms.TextBox()
    Me.Lbl_DonationKind = New System.Windows.Forms.Label()
    Me.Cmb_IDNo = New System.Windows.Forms.ComboBox()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.CmbCentre = New System.Windows.Forms.ComboBox()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.GroupBox5 = New System.Windows.Forms.GroupBox()
    Me.TxtCancelRecieptNo = New System.Windows.Forms.TextBox()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.LblCompanyName = New System.Windows.Forms.Label()
    Me.Label43 = New System.Windows.Forms.Label()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel2.SuspendLayout()
    Me.GroupBox5.SuspendLayout()
    Me.SuspendLayout()
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.BackColor = System.Drawing.SystemColors.Control
    Me.Label14.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label14.ForeColor = System.Drawing.Color.Black
    Me.Label14.Location = New System.Drawing.Point(376, 63)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(42, 22)
    Me.Label14.TabIndex = 26
    Me.Label14.Text = "Age:"
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.BackColor = System.Drawing.SystemColors.Control
    Me.Label23.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label23.ForeColor = System.Drawing.Color.Black
    Me.Label23.Location = New System.Drawing.Point(12, 109)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(76, 22)
    Me.Label23.TabIndex = 24
    Me.Label23.Text = "Pin Code:"
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.BackColor = System.Drawing.SystemColors.Control
    Me.Label22.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label22.ForeColor = System.Drawing.Color.Black
    Me.Label22.Location = New System.Drawing.Point(369, 109)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(71, 22)
    Me.Label22.TabIndex = 22
    Me.Label22.Text = "Country:"
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.BackColor = System.Drawing.SystemColors.Control
    Me.Label21.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label21.ForeColor = System.Drawing.Color.Black
    Me.Label21.Location = New System.Drawing.Point(373, 84)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(51, 22)
    Me.Label21.TabIndex = 20
    Me.Label21.Text = "State:"
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.BackColor = System.Drawing.SystemColors.Control
    Me.Label20.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label20.ForeColor = System.Drawing.Color.Black
    Me.Label20.Location = New System.Drawing.Point(12, 86)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(69, 22)
    Me.Label20.TabIndex = 17
    Me.Label20.Text = "District:"
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.BackColor = System.Drawing.SystemColors.Control
    Me.Label18.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.ForeColor = System.Drawing.Color.Black
    Me.Label18.Location = New System.Drawing.Point(9, 22)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(76, 22)
    Me.Label18.TabIndex = 13
    Me.Label18.Text = "Address1:"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.SystemColors.Control
    Me.Label6.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label6.Location = New System.Drawing.Point(9, 3)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(119, 22)
    Me.Label6.TabIndex = 12
    Me.Label6.Text = "Postal Address :"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.LBL_NAME)
    Me.GroupBox1.Controls.Add(Me.Lbl_PhotoNotAvailable)
    Me.GroupBox1.Controls.Add(Me.Lbl_Age)
    Me.GroupBox1.Controls.Add(Me.Lbl_Sex)
    Me.GroupBox1.Controls.Add(Me.Lbl_Reg_Date)
    Me.GroupBox1.Controls.Add(Me.Lbl_DOB)
    Me.GroupBox1.Controls.Add(Me.Lbl_NOK)
    Me.GroupBox1.Controls.Add(Me.Lbl_PhotoName)
    Me.GroupBox1.Controls.Add(Me.GroupBox4)
    Me.GroupBox1.Controls.Add(Me.GroupBox3)
    Me.GroupBox1.Controls.Add(Me.GroupBox2)
    Me.GroupBox1.Controls.Add(Me.PictureBox1)
    Me.GroupBox1.Controls.Add(Me.Label14)
    Me.GroupBox1.Controls.Add(Me.Label11)
    Me.GroupBox1.Controls.Add(Me.Label10)
    Me.GroupBox1.Controls.Add(Me.Label5)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(9, 135)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(834, 438)
    Me.GroupBox1.TabIndex = 9
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Personal Detail"
    '
    'LBL_NAME
    '
    Me.LBL_NAME.BackColor = System.Drawing.SystemColors.Control
    Me.LBL_NAME.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.LBL_NAME.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.LBL_NAME.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LBL_NAME.ForeColor = System.Drawing.Color.Blue
    Me.LBL_NAME.Location = New System.Drawing.Point(161, 18)
    Me.LBL_NAME.Name = "LBL_NAME"
    Me.LBL_NAME.Size = New System.Drawing.Size(209, 15)
    Me.LBL_NAME.TabIndex = 54
    '
    'Lbl_PhotoNotAvailable
    '
    Me.Lbl_PhotoNotAvailable.AutoSize = True
    Me.Lbl_PhotoNotAvailable.BackColor = System.Drawing.SystemColors.ControlLightLight
    Me.Lbl_PhotoNotAvailable.Font = New System.Drawing.Font("Monotype Corsiva", 12.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_PhotoNotAvailable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Lbl_PhotoNotAvailable.Location = New System.Drawing.Point(678, 86)
    Me.Lbl_PhotoNotAvailable.Name = "Lbl_PhotoNotAvailable"
    Me.Lbl_PhotoNotAvailable.Size = New System.Drawing.Size(143, 20)
    Me.Lbl_PhotoNotAvailable.TabIndex = 53
    Me.Lbl_PhotoNotAvailable.Text = "(Photo Not Available)"
    Me.Lbl_PhotoNotAvailable.Visible = False
    '
    'Lbl_Age
    '
    Me.Lbl_Age.AutoSize = True
    Me.Lbl_Age.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Age.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Age.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Age.Location = New System.Drawing.Point(469, 64)
    Me.Lbl_Age.Name = "Lbl_Age"
    Me.Lbl_Age.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_Age.TabIndex = 42
    Me.Lbl_Age.Text = "Name :"
    '
    'Lbl_Sex
    '
    Me.Lbl_Sex.AutoSize = True
    Me.Lbl_Sex.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Sex.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Sex.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Sex.Location = New System.Drawing.Point(469, 42)
    Me.Lbl_Sex.Name = "Lbl_Sex"
    Me.Lbl_Sex.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_Sex.TabIndex = 41
    Me.Lbl_Sex.Text = "Name :"
    '
    'Lbl_Reg_Date
    '
    Me.Lbl_Reg_Date.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Reg_Date.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Reg_Date.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Reg_Date.Location = New System.Drawing.Point(469, 19)
    Me.Lbl_Reg_Date.Name = "Lbl_Reg_Date"
    Me.Lbl_Reg_Date.Size = New System.Drawing.Size(93, 22)
    Me.Lbl_Reg_Date.TabIndex = 40
    Me.Lbl_Reg_Date.Text = "Name :"
    '
    'Lbl_DOB
    '
    Me.Lbl_DOB.AutoSize = True
    Me.Lbl_DOB.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_DOB.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_DOB.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_DOB.Location = New System.Drawing.Point(159, 61)
    Me.Lbl_DOB.Name = "Lbl_DOB"
    Me.Lbl_DOB.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_DOB.TabIndex = 39
    Me.Lbl_DOB.Text = "Name :"
    '
    'Lbl_NOK
    '
    Me.Lbl_NOK.AutoSize = True
    Me.Lbl_NOK.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_NOK.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_NOK.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_NOK.Location = New System.Drawing.Point(160, 42)
    Me.Lbl_NOK.Name = "Lbl_NOK"
    Me.Lbl_NOK.Size = New System.Drawing.Size(43, 15)
    Me.Lbl_NOK.TabIndex = 37
    Me.Lbl_NOK.Text = "Name :"
    '
    'Lbl_PhotoName
    '
    Me.Lbl_PhotoName.AutoSize = True
    Me.Lbl_PhotoName.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_PhotoName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_PhotoName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Lbl_PhotoName.Location = New System.Drawing.Point(674, 188)
    Me.Lbl_PhotoName.Name = "Lbl_PhotoName"
    Me.Lbl_PhotoName.Size = New System.Drawing.Size(29, 14)
    Me.Lbl_PhotoName.TabIndex = 35
    Me.Lbl_PhotoName.Text = "Sex :"
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.LblFamily)
    Me.GroupBox4.Controls.Add(Me.Lblf)
    Me.GroupBox4.Controls.Add(Me.LblPANNO)
    Me.GroupBox4.Controls.Add(Me.Label12)
    Me.GroupBox4.Controls.Add(Me.Lbl_Group)
    Me.GroupBox4.Controls.Add(Me.Lbl_Profession)
    Me.GroupBox4.Controls.Add(Me.Lbl_Qualification)
    Me.GroupBox4.Controls.Add(Me.Label32)
    Me.GroupBox4.Controls.Add(Me.Label35)
    Me.GroupBox4.Controls.Add(Me.Label38)
    Me.GroupBox4.Controls.Add(Me.Label39)
    Me.GroupBox4.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox4.Location = New System.Drawing.Point(7, 342)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(668, 93)
    Me.GroupBox4.TabIndex = 34
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "Postal Address:"
    '
    'LblFamily
    '
    Me.LblFamily.AutoSize = True
    Me.LblFamily.BackColor = System.Drawing.SystemColors.Control
    Me.LblFamily.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFamily.ForeColor = System.Drawing.Color.Blue
    Me.LblFamily.Location = New System.Drawing.Point(471, 47)
    Me.LblFamily.Name = "LblFamily"
    Me.LblFamily.Size = New System.Drawing.Size(59, 22)
    Me.LblFamily.TabIndex = 49
    Me.LblFamily.Text = "Name :"
    '
    'Lblf
    '
    Me.Lblf.AutoSize = True
    Me.Lblf.BackColor = System.Drawing.SystemColors.Control
    Me.Lblf.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lblf.ForeColor = System.Drawing.Color.Black
    Me.Lblf.Location = New System.Drawing.Point(367, 47)
    Me.Lblf.Name = "Lblf"
    Me.Lblf.Size = New System.Drawing.Size(111, 22)
    Me.Lblf.TabIndex = 48
    Me.Lblf.Text = "Family Group:"
    '
    'LblPANNO
    '
    Me.LblPANNO.AutoSize = True
    Me.LblPANNO.BackColor = System.Drawing.SystemColors.Control
    Me.LblPANNO.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblPANNO.ForeColor = System.Drawing.Color.Blue
    Me.LblPANNO.Location = New System.Drawing.Point(152, 68)
    Me.LblPANNO.Name = "LblPANNO"
    Me.LblPANNO.Size = New System.Drawing.Size(59, 22)
    Me.LblPANNO.TabIndex = 47
    Me.LblPANNO.Text = "Name :"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.BackColor = System.Drawing.SystemColors.Control
    Me.Label12.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label12.ForeColor = System.Drawing.Color.Black
    Me.Label12.Location = New System.Drawing.Point(57, 66)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(79, 22)
    Me.Label12.TabIndex = 46
    Me.Label12.Text = "PAN No :"
    '
    'Lbl_Group
    '
    Me.Lbl_Group.AutoSize = True
    Me.Lbl_Group.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Group.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Group.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Group.Location = New System.Drawing.Point(470, 22)
    Me.Lbl_Group.Name = "Lbl_Group"
    Me.Lbl_Group.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_Group.TabIndex = 45
    Me.Lbl_Group.Text = "Name :"
    '
    'Lbl_Profession
    '
    Me.Lbl_Profession.AutoSize = True
    Me.Lbl_Profession.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Profession.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Profession.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Profession.Location = New System.Drawing.Point(152, 47)
    Me.Lbl_Profession.Name = "Lbl_Profession"
    Me.Lbl_Profession.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_Profession.TabIndex = 44
    Me.Lbl_Profession.Text = "Name :"
    '
    'Lbl_Qualification
    '
    Me.Lbl_Qualification.AutoSize = True
    Me.Lbl_Qualification.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Qualification.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Qualification.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Qualification.Location = New System.Drawing.Point(152, 22)
    Me.Lbl_Qualification.Name = "Lbl_Qualification"
    Me.Lbl_Qualification.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_Qualification.TabIndex = 43
    Me.Lbl_Qualification.Text = "Name :"
    '
    'Label32
    '
    Me.Label32.AutoSize = True
    Me.Label32.BackColor = System.Drawing.SystemColors.Control
    Me.Label32.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label32.ForeColor = System.Drawing.Color.Black
    Me.Label32.Location = New System.Drawing.Point(369, 22)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(58, 22)
    Me.Label32.TabIndex = 29
    Me.Label32.Text = "Group:"
    '
    'Label35
    '
    Me.Label35.AutoSize = True
    Me.Label35.BackColor = System.Drawing.SystemColors.Control
    Me.Label35.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label35.ForeColor = System.Drawing.Color.Black
    Me.Label35.Location = New System.Drawing.Point(47, 44)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(89, 22)
    Me.Label35.TabIndex = 25
    Me.Label35.Text = "Profession :"
    '
    'Label38
    '
    Me.Label38.AutoSize = True
    Me.Label38.BackColor = System.Drawing.SystemColors.Control
    Me.Label38.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label38.ForeColor = System.Drawing.Color.Black
    Me.Label38.Location = New System.Drawing.Point(26, 22)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(110, 22)
    Me.Label38.TabIndex = 13
    Me.Label38.Text = "Qualification :"
    '
    'Label39
    '
    Me.Label39.AutoSize = True
    Me.Label39.BackColor = System.Drawing.SystemColors.Control
    Me.Label39.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label39.Location = New System.Drawing.Point(9, 0)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(141, 22)
    Me.Label39.TabIndex = 12
    Me.Label39.Text = "Professonal Detail:"
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.Lbl_Email2)
    Me.GroupBox3.Controls.Add(Me.Lbl_MobNo2)
    Me.GroupBox3.Controls.Add(Me.Lbl_FaxNo2)
    Me.GroupBox3.Controls.Add(Me.Lbl_PhoneNo2)
    Me.GroupBox3.Controls.Add(Me.Lbl_Email1)
    Me.GroupBox3.Controls.Add(Me.Lbl_MobNo1)
    Me.GroupBox3.Controls.Add(Me.Lbl_FaxNo1)
    Me.GroupBox3.Controls.Add(Me.Lbl_PhoneNo1)
    Me.GroupBox3.Controls.Add(Me.Label33)
    Me.GroupBox3.Controls.Add(Me.Label28)
    Me.GroupBox3.Controls.Add(Me.Label31)
    Me.GroupBox3.Controls.Add(Me.Label26)
    Me.GroupBox3.Controls.Add(Me.Label27)
    Me.GroupBox3.Controls.Add(Me.Label24)
    Me.GroupBox3.Controls.Add(Me.Label25)
    Me.GroupBox3.Controls.Add(Me.Label29)
    Me.GroupBox3.Controls.Add(Me.Label30)
    Me.GroupBox3.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox3.Location = New System.Drawing.Point(7, 219)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(668, 123)
    Me.GroupBox3.TabIndex = 33
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Postal Address:"
    '
    'Lbl_Email2
    '
    Me.Lbl_Email2.AutoSize = True
    Me.Lbl_Email2.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Email2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Email2.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Email2.Location = New System.Drawing.Point(466, 100)
    Me.Lbl_Email2.Name = "Lbl_Email2"
    Me.Lbl_Email2.Size = New System.Drawing.Size(43, 15)
    Me.Lbl_Email2.TabIndex = 51
    Me.Lbl_Email2.Text = "Name :"
    '
    'Lbl_MobNo2
    '
    Me.Lbl_MobNo2.AutoSize = True
    Me.Lbl_MobNo2.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_MobNo2.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_MobNo2.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_MobNo2.Location = New System.Drawing.Point(462, 73)
    Me.Lbl_MobNo2.Name = "Lbl_MobNo2"
    Me.Lbl_MobNo2.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_MobNo2.TabIndex = 50
    Me.Lbl_MobNo2.Text = "Name :"
    '
    'Lbl_FaxNo2
    '
    Me.Lbl_FaxNo2.AutoSize = True
    Me.Lbl_FaxNo2.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_FaxNo2.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_FaxNo2.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_FaxNo2.Location = New System.Drawing.Point(462, 49)
    Me.Lbl_FaxNo2.Name = "Lbl_FaxNo2"
    Me.Lbl_FaxNo2.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_FaxNo2.TabIndex = 49
    Me.Lbl_FaxNo2.Text = "Name :"
    '
    'Lbl_PhoneNo2
    '
    Me.Lbl_PhoneNo2.AutoSize = True
    Me.Lbl_PhoneNo2.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_PhoneNo2.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_PhoneNo2.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_PhoneNo2.Location = New System.Drawing.Point(462, 23)
    Me.Lbl_PhoneNo2.Name = "Lbl_PhoneNo2"
    Me.Lbl_PhoneNo2.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_PhoneNo2.TabIndex = 48
    Me.Lbl_PhoneNo2.Text = "Name :"
    '
    'Lbl_Email1
    '
    Me.Lbl_Email1.AutoSize = True
    Me.Lbl_Email1.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Email1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Email1.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Email1.Location = New System.Drawing.Point(152, 99)
    Me.Lbl_Email1.Name = "Lbl_Email1"
    Me.Lbl_Email1.Size = New System.Drawing.Size(43, 15)
    Me.Lbl_Email1.TabIndex = 47
    Me.Lbl_Email1.Text = "Name :"
    '
    'Lbl_MobNo1
    '
    Me.Lbl_MobNo1.AutoSize = True
    Me.Lbl_MobNo1.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_MobNo1.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_MobNo1.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_MobNo1.Location = New System.Drawing.Point(152, 73)
    Me.Lbl_MobNo1.Name = "Lbl_MobNo1"
    Me.Lbl_MobNo1.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_MobNo1.TabIndex = 46
    Me.Lbl_MobNo1.Text = "Name :"
    '
    'Lbl_FaxNo1
    '
    Me.Lbl_FaxNo1.AutoSize = True
    Me.Lbl_FaxNo1.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_FaxNo1.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_FaxNo1.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_FaxNo1.Location = New System.Drawing.Point(152, 49)
    Me.Lbl_FaxNo1.Name = "Lbl_FaxNo1"
    Me.Lbl_FaxNo1.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_FaxNo1.TabIndex = 45
    Me.Lbl_FaxNo1.Text = "Name :"
    '
    'Lbl_PhoneNo1
    '
    Me.Lbl_PhoneNo1.AutoSize = True
    Me.Lbl_PhoneNo1.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_PhoneNo1.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_PhoneNo1.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_PhoneNo1.Location = New System.Drawing.Point(152, 23)
    Me.Lbl_PhoneNo1.Name = "Lbl_PhoneNo1"
    Me.Lbl_PhoneNo1.Size = New System.Drawing.Size(59, 22)
    Me.Lbl_PhoneNo1.TabIndex = 44
    Me.Lbl_PhoneNo1.Text = "Name :"
    '
    'Label33
    '
    Me.Label33.AutoSize = True
    Me.Label33.BackColor = System.Drawing.SystemColors.Control
    Me.Label33.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label33.ForeColor = System.Drawing.Color.Black
    Me.Label33.Location = New System.Drawing.Point(369, 46)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(36, 22)
    Me.Label33.TabIndex = 33
    Me.Label33.Text = "(2) :"
    '
    'Label28
    '
    Me.Label28.AutoSize = True
    Me.Label28.BackColor = System.Drawing.SystemColors.Control
    Me.Label28.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label28.ForeColor = System.Drawing.Color.Black
    Me.Label28.Location = New System.Drawing.Point(62, 95)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(83, 22)
    Me.Label28.TabIndex = 31
    Me.Label28.Text = "E-mail(1) :"
    '
    'Label31
    '
    Me.Label31.AutoSize = True
    Me.Label31.BackColor = System.Drawing.SystemColors.Control
    Me.Label31.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label31.ForeColor = System.Drawing.Color.Black
    Me.Label31.Location = New System.Drawing.Point(369, 95)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(36, 22)
    Me.Label31.TabIndex = 30
    Me.Label31.Text = "(2) :"
    '
    'Label26
    '
    Me.Label26.AutoSize = True
    Me.Label26.BackColor = System.Drawing.SystemColors.Control
    Me.Label26.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label26.ForeColor = System.Drawing.Color.Black
    Me.Label26.Location = New System.Drawing.Point(8, 68)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(138, 22)
    Me.Label26.TabIndex = 27
    Me.Label26.Text = "Mobile No       (1) :"
    '
    'Label27
    '
    Me.Label27.AutoSize = True
    Me.Label27.BackColor = System.Drawing.SystemColors.Control
    Me.Label27.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label27.ForeColor = System.Drawing.Color.Black
    Me.Label27.Location = New System.Drawing.Point(369, 22)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(95, 22)
    Me.Label27.TabIndex = 25
    Me.Label27.Text = "(Residence) :"
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.BackColor = System.Drawing.SystemColors.Control
    Me.Label24.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label24.ForeColor = System.Drawing.Color.Black
    Me.Label24.Location = New System.Drawing.Point(53, 46)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(93, 22)
    Me.Label24.TabIndex = 24
    Me.Label24.Text = "Fax No (1) :"
    '
    'Label25
    '
    Me.Label25.AutoSize = True
    Me.Label25.BackColor = System.Drawing.SystemColors.Control
    Me.Label25.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label25.ForeColor = System.Drawing.Color.Black
    Me.Label25.Location = New System.Drawing.Point(369, 68)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(36, 22)
    Me.Label25.TabIndex = 22
    Me.Label25.Text = "(2) :"
    '
    'Label29
    '
    Me.Label29.AutoSize = True
    Me.Label29.BackColor = System.Drawing.SystemColors.Control
    Me.Label29.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label29.ForeColor = System.Drawing.Color.Black
    Me.Label29.Location = New System.Drawing.Point(7, 22)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(139, 22)
    Me.Label29.TabIndex = 13
    Me.Label29.Text = "Phone No (Office) :"
    '
    'Label30
    '
    Me.Label30.AutoSize = True
    Me.Label30.BackColor = System.Drawing.SystemColors.Control
    Me.Label30.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label30.Location = New System.Drawing.Point(9, 0)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(117, 22)
    Me.Label30.TabIndex = 12
    Me.Label30.Text = "Contact Detail:"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.LBL_Taluk)
    Me.GroupBox2.Controls.Add(Me.LBL_VP)
    Me.GroupBox2.Controls.Add(Me.TxtAddress2)
    Me.GroupBox2.Controls.Add(Me.Label9)
    Me.GroupBox2.Controls.Add(Me.Lbl_Pincode)
    Me.GroupBox2.Controls.Add(Me.Lbl_District)
    Me.GroupBox2.Controls.Add(Me.Lbl_Country)
    Me.GroupBox2.Controls.Add(Me.Lbl_State)
    Me.GroupBox2.Controls.Add(Me.Label23)
    Me.GroupBox2.Controls.Add(Me.Label22)
    Me.GroupBox2.Controls.Add(Me.Label21)
    Me.GroupBox2.Controls.Add(Me.Label20)
    Me.GroupBox2.Controls.Add(Me.Label19)
    Me.GroupBox2.Controls.Add(Me.Label18)
    Me.GroupBox2.Controls.Add(Me.Label6)
    Me.GroupBox2.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox2.Location = New System.Drawing.Point(6, 85)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(668, 134)
    Me.GroupBox2.TabIndex = 30
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Postal Address:"
    '
    'LBL_Taluk
    '
    Me.LBL_Taluk.BackColor = System.Drawing.SystemColors.Control
    Me.LBL_Taluk.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.LBL_Taluk.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.LBL_Taluk.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LBL_Taluk.ForeColor = System.Drawing.Color.Blue
    Me.LBL_Taluk.Location = New System.Drawing.Point(154, 41)
    Me.LBL_Taluk.Name = "LBL_Taluk"
    Me.LBL_Taluk.Size = New System.Drawing.Size(484, 15)
    Me.LBL_Taluk.TabIndex = 50
    '
    'LBL_VP
    '
    Me.LBL_VP.BackColor = System.Drawing.SystemColors.Control
    Me.LBL_VP.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.LBL_VP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.LBL_VP.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LBL_VP.ForeColor = System.Drawing.Color.Blue
    Me.LBL_VP.Location = New System.Drawing.Point(154, 19)
    Me.LBL_VP.Name = "LBL_VP"
    Me.LBL_VP.Size = New System.Drawing.Size(485, 15)
    Me.LBL_VP.TabIndex = 49
    '
    'TxtAddress2
    '
    Me.TxtAddress2.BackColor = System.Drawing.SystemColors.Control
    Me.TxtAddress2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TxtAddress2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtAddress2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtAddress2.ForeColor = System.Drawing.Color.Blue
    Me.TxtAddress2.Location = New System.Drawing.Point(154, 63)
    Me.TxtAddress2.Name = "TxtAddress2"
    Me.TxtAddress2.Size = New System.Drawing.Size(485, 15)
    Me.TxtAddress2.TabIndex = 48
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.BackColor = System.Drawing.SystemColors.Control
    Me.Label9.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.ForeColor = System.Drawing.Color.Black
    Me.Label9.Location = New System.Drawing.Point(9, 63)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(76, 22)
    Me.Label9.TabIndex = 47
    Me.Label9.Text = "Address3:"
    '
    'Lbl_Pincode
    '
    Me.Lbl_Pincode.AutoSize = True
    Me.Lbl_Pincode.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Pincode.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Pincode.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Pincode.Location = New System.Drawing.Point(152, 113)
    Me.Lbl_Pincode.Name = "Lbl_Pincode"
    Me.Lbl_Pincode.Size = New System.Drawing.Size(43, 15)
    Me.Lbl_Pincode.TabIndex = 46
    Me.Lbl_Pincode.Text = "Name :"
    '
    'Lbl_District
    '
    Me.Lbl_District.AutoSize = True
    Me.Lbl_District.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_District.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_District.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_District.Location = New System.Drawing.Point(152, 90)
    Me.Lbl_District.Name = "Lbl_District"
    Me.Lbl_District.Size = New System.Drawing.Size(43, 15)
    Me.Lbl_District.TabIndex = 45
    Me.Lbl_District.Text = "Name :"
    '
    'Lbl_Country
    '
    Me.Lbl_Country.AutoSize = True
    Me.Lbl_Country.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_Country.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_Country.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_Country.Location = New System.Drawing.Point(462, 113)
    Me.Lbl_Country.Name = "Lbl_Country"
    Me.Lbl_Country.Size = New System.Drawing.Size(43, 15)
    Me.Lbl_Country.TabIndex = 43
    Me.Lbl_Country.Text = "Name :"
    '
    'Lbl_State
    '
    Me.Lbl_State.AutoSize = True
    Me.Lbl_State.BackColor = System.Drawing.SystemColors.Control
    Me.Lbl_State.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_State.ForeColor = System.Drawing.Color.Blue
    Me.Lbl_State.Location = New System.Drawing.Point(462, 87)
    Me.Lbl_State.Name = "Lbl_State"
    Me.Lbl_State.Size = New System.Drawing.Size(43, 15)
    Me.Lbl_State.TabIndex = 42
    Me.Lbl_State.Text = "Name :"
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.BackColor = System.Drawing.SystemColors.Control
    Me.Label19.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label19.ForeColor = System.Drawing.Color.Black
    Me.Label19.Location = New System.Drawing.Point(8, 42)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(76, 22)
    Me.Label19.TabIndex = 14
    Me.Label19.Text = "Address2:"
    '
    'PictureBox1
    '
    Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
    Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PictureBox1.Location = New System.Drawing.Point(676, 16)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(150, 169)
    Me.PictureBox1.TabIndex = 29
    Me.PictureBox1.TabStop = False
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.BackColor = System.Drawing.SystemColors.Control
    Me.Label11.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label11.ForeColor = System.Drawing.Color.Black
    Me.Label11.Location = New System.Drawing.Point(376, 21)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(83, 22)
    Me.Label11.TabIndex = 20
    Me.Label11.Text = "Reg. Date:"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.BackColor = System.Drawing.SystemColors.Control
    Me.Label10.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.ForeColor = System.Drawing.Color.Black
    Me.Label10.Location = New System.Drawing.Point(380, 43)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(44, 22)
    Me.Label10.TabIndex = 19
    Me.Label10.Text = "Sex :"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.SystemColors.Control
    Me.Label5.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.Color.Black
    Me.Label5.Location = New System.Drawing.Point(5, 61)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(106, 22)
    Me.Label5.TabIndex = 7
    Me.Label5.Text = "Date of Birth:"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.BackColor = System.Drawing.SystemColors.Control
    Me.Label4.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.Color.Black
    Me.Label4.Location = New System.Drawing.Point(7, 37)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(105, 22)
    Me.Label4.TabIndex = 6
    Me.Label4.Text = "Next Of Kin :"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.SystemColors.Control
    Me.Label3.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.Black
    Me.Label3.Location = New System.Drawing.Point(8, 16)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(59, 22)
    Me.Label3.TabIndex = 5
    Me.Label3.Text = "Name :"
    '
    'Btn_Donate
    '
    Me.Btn_Donate.BackgroundImage = CType(resources.GetObject("Btn_Donate.BackgroundImage"), System.Drawing.Image)
    Me.Btn_Donate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.Btn_Donate.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Btn_Donate.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Btn_Donate.ForeColor = System.Drawing.Color.Fuchsia
    Me.Btn_Donate.Location = New System.Drawing.Point(670, 13)
    Me.Btn_Donate.Name = "Btn_Donate"
    Me.Btn_Donate.Size = New System.Drawing.Size(96, 34)
    Me.Btn_Donate.TabIndex = 8
    Me.Btn_Donate.Text = "Donate"
    Me.ToolTip1.SetToolTip(Me.Btn_Donate, "Save Donation")
    Me.Btn_Donate.UseVisualStyleBackColor = True
    '
    'Btn_Exit
    '
    Me.Btn_Exit.BackgroundImage = CType(resources.GetObject("Btn_Exit.BackgroundImage"), System.Drawing.Image)
    Me.Btn_Exit.Cursor = System.Windows.Forms.Cursors.No
    Me.Btn_Exit.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Btn_Exit.ForeColor = System.Drawing.Color.Red
    Me.Btn_Exit.Image = My.Resources.CriticalError
    Me.Btn_Exit.Location = New System.Drawing.Point(765, 46)
    Me.Btn_Exit.Name = "Btn_Exit"
    Me.Btn_Exit.Size = New System.Drawing.Size(67, 36)
    Me.Btn_Exit.TabIndex = 10
    Me.ToolTip1.SetToolTip(Me.Btn_Exit, "Close")
    Me.Btn_Exit.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.Label1.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.Red
    Me.Label1.Location = New System.Drawing.Point(0, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(39, 25)
    Me.Label1.TabIndex = 7
    Me.Label1.Text = "***"
    '
    'Button2
    '
    Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
    Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.Button2.Cursor = System.Windows.Forms.Cursors.No
    Me.Button2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button2.ForeColor = System.Drawing.Color.Red
    Me.Button2.Location = New System.Drawing.Point(670, 46)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(96, 36)
    Me.Button2.TabIndex = 9
    Me.Button2.Text = "Register>>"
    Me.ToolTip1.SetToolTip(Me.Button2, "Go To Register New Person")
    Me.Button2.UseVisualStyleBackColor = True
    '
    'Button3
    '
    Me.Button3.BackgroundImage = My.Resources.button_smallBlue_search1
    Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Button3.Enabled = False
    Me.Button3.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button3.ForeColor = System.Drawing.Color.Black
    Me.Button3.Location = New System.Drawing.Point(765, 13)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(67, 34)
    Me.Button3.TabIndex = 58
    Me.Button3.Text = "Cancel"
    Me.ToolTip1.SetToolTip(Me.Button3, "Cancel Donation")
    Me.Button3.UseVisualStyleBackColor = True
    '
    'BtnCencelDonation
    '
    Me.BtnCencelDonation.BackgroundImage = My.Resources.button_smallBlue_search1
    Me.BtnCencelDonation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.BtnCencelDonation.Cursor = System.Windows.Forms.Cursors.Hand
    Me.BtnCencelDonation.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnCencelDonation.ForeColor = System.Drawing.Color.Black
    Me.BtnCencelDonation.Location = New System.Drawing.Point(112, 61)
    Me.BtnCencelDonation.Name = "BtnCencelDonation"
    Me.BtnCencelDonation.Size = New System.Drawing.Size(71, 34)
    Me.BtnCencelDonation.TabIndex = 59
    Me.BtnCencelDonation.Text = "Cancel"
    Me.ToolTip1.SetToolTip(Me.BtnCencelDonation, "Click here for Canceling Donation")
    Me.BtnCencelDonation.UseVisualStyleBackColor = True
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.Black
    Me.Label2.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.White
    Me.Label2.Location = New System.Drawing.Point(356, 23)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(192, 25)
    Me.Label2.TabIndex = 8
    Me.Label2.Text = "*** Donation Entry***"
    '
    'Button1
    '
    Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.Button1.FlatAppearance.BorderSize = 2
    Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
    Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
    Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button1.Location = New System.Drawing.Point(0, 0)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(948, 617)
    Me.Button1.TabIndex = 6
    Me.Button1.UseVisualStyleBackColor = True
    '
    'Timer1
    '
    Me.Timer1.Enabled = True
    Me.Timer1.SynchronizingObject = Me
    '
    'Panel2
    '
    Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel2.Controls.Add(Me.Txt_RecieptNo)
    Me.Panel2.Controls.Add(Me.Button3)
    Me.Panel2.Controls.Add(Me.Btn_Donate)
    Me.Panel2.Controls.Add(Me.Btn_Exit)
    Me.Panel2.Controls.Add(Me.Button2)
    Me.Panel2.Controls.Add(Me.Cmb_DonationHead)
    Me.Panel2.Controls.Add(Me.Cmb_DonationKind)
    Me.Panel2.Controls.Add(Me.Label61)
    Me.Panel2.Controls.Add(Me.Cmb_RemarkTo)
    Me.Panel2.Controls.Add(Me.Cmb_DonateTo)
    Me.Panel2.Controls.Add(Me.Label56)
    Me.Panel2.Controls.Add(Me.Label60)
    Me.Panel2.Controls.Add(Me.Label58)
    Me.Panel2.Controls.Add(Me.Label59)
    Me.Panel2.Controls.Add(Me.DTP1)
    Me.Panel2.Controls.Add(Me.Label57)
    Me.Panel2.Controls.Add(Me.Txt_DonationKind)
    Me.Panel2.Controls.Add(Me.Lbl_DonationKind)
    Me.Panel2.Controls.Add(Me.Cmb_IDNo)
    Me.Panel2.Controls.Add(Me.Label8)
    Me.Panel2.Location = New System.Drawing.Point(9, 48)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(834, 93)
    Me.Panel2.TabIndex = 10
    '
    'Txt_RecieptNo
    '
    Me.Txt_RecieptNo.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Txt_RecieptNo.Location = New System.Drawing.Point(162, 23)
    Me.Txt_RecieptNo.Mask = "000000000000000"
    Me.Txt_RecieptNo.Name = "Txt_RecieptNo"
    Me.Txt_RecieptNo.Size = New System.Drawing.Size(175, 22)
    Me.Txt_RecieptNo.TabIndex = 2
    '
    'Cmb_DonationHead
    '
    Me.Cmb_DonationHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.Cmb_DonationHead.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cmb_DonationHead.FormattingEnabled = True
    Me.Cmb_DonationHead.Location = New System.Drawing.Point(504, 23)
    Me.Cmb_DonationHead.Name = "Cmb_DonationHead"
    Me.Cmb_DonationHead.Size = New System.Drawing.Size(167, 22)
    Me.Cmb_DonationHead.Sorted = True
    Me.Cmb_DonationHead.TabIndex = 3
    '
    'Cmb_DonationKind
    '
    Me.Cmb_DonationKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.Cmb_DonationKind.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cmb_DonationKind.FormattingEnabled = True
    Me.Cmb_DonationKind.Location = New System.Drawing.Point(162, 67)
    Me.Cmb_DonationKind.Name = "Cmb_DonationKind"
    Me.Cmb_DonationKind.Size = New System.Drawing.Size(174, 22)
    Me.Cmb_DonationKind.TabIndex = 6
    '
    'Label61
    '
    Me.Label61.AutoSize = True
    Me.Label61.BackColor = System.Drawing.SystemColors.Control
    Me.Label61.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label61.Location = New System.Drawing.Point(20, 68)
    Me.Label61.Name = "Label61"
    Me.Label61.Size = New System.Drawing.Size(122, 22)
    Me.Label61.TabIndex = 57
    Me.Label61.Text = "Donation Type :"
    '
    'Cmb_RemarkTo
    '
    Me.Cmb_RemarkTo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cmb_RemarkTo.FormattingEnabled = True
    Me.Cmb_RemarkTo.Location = New System.Drawing.Point(504, 46)
    Me.Cmb_RemarkTo.Name = "Cmb_RemarkTo"
    Me.Cmb_RemarkTo.Size = New System.Drawing.Size(166, 22)
    Me.Cmb_RemarkTo.Sorted = True
    Me.Cmb_RemarkTo.TabIndex = 5
    '
    'Cmb_DonateTo
    '
    Me.Cmb_DonateTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.Cmb_DonateTo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cmb_DonateTo.FormattingEnabled = True
    Me.Cmb_DonateTo.Location = New System.Drawing.Point(162, 45)
    Me.Cmb_DonateTo.Name = "Cmb_DonateTo"
    Me.Cmb_DonateTo.Size = New System.Drawing.Size(174, 22)
    Me.Cmb_DonateTo.Sorted = True
    Me.Cmb_DonateTo.TabIndex = 4
    '
    'Label56
    '
    Me.Label56.AutoSize = True
    Me.Label56.BackColor = System.Drawing.SystemColors.Control
    Me.Label56.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label56.Location = New System.Drawing.Point(428, 44)
    Me.Label56.Name = "Label56"
    Me.Label56.Size = New System.Drawing.Size(75, 22)
    Me.Label56.TabIndex = 53
    Me.Label56.Text = "Remark  :"
    '
    'Label60
    '
    Me.Label60.AutoSize = True
    Me.Label60.BackColor = System.Drawing.SystemColors.Control
    Me.Label60.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label60.Location = New System.Drawing.Point(379, 24)
    Me.Label60.Name = "Label60"
    Me.Label60.Size = New System.Drawing.Size(125, 22)
    Me.Label60.TabIndex = 52
    Me.Label60.Text = "Donation Head :"
    '
    'Label58
    '
    Me.Label58.AutoSize = True
    Me.Label58.BackColor = System.Drawing.SystemColors.Control
    Me.Label58.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label58.ForeColor = System.Drawing.Color.Red
    Me.Label58.Location = New System.Drawing.Point(18, 22)
    Me.Label58.Name = "Label58"
    Me.Label58.Size = New System.Drawing.Size(95, 22)
    Me.Label58.TabIndex = 49
    Me.Label58.Text = "Reciept No :"
    '
    'Label59
    '
    Me.Label59.AutoSize = True
    Me.Label59.BackColor = System.Drawing.SystemColors.Control
    Me.Label59.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label59.Location = New System.Drawing.Point(20, 44)
    Me.Label59.Name = "Label59"
    Me.Label59.Size = New System.Drawing.Size(99, 22)
    Me.Label59.TabIndex = 51
    Me.Label59.Text = "Donate For :"
    '
    'DTP1
    '
    Me.DTP1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.DTP1.Location = New System.Drawing.Point(504, 2)
    Me.DTP1.Name = "DTP1"
    Me.DTP1.Size = New System.Drawing.Size(166, 20)
    Me.DTP1.TabIndex = 1
    '
    'Label57
    '
    Me.Label57.AutoSize = True
    Me.Label57.BackColor = System.Drawing.SystemColors.Control
    Me.Label57.Font = New System.Drawing.Font("Monotype Corsiva", 15.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label57.Location = New System.Drawing.Point(379, 0)
    Me.Label57.Name = "Label57"
    Me.Label57.Size = New System.Drawing.Size(125, 24)
    Me.Label57.TabIndex = 48
    Me.Label57.Text = "Donation Date :"
    '
    'Txt_DonationKind
    '
    Me.Txt_DonationKind.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.Txt_DonationKind.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Txt_DonationKind.ForeColor = System.Drawing.Color.Maroon
    Me.Txt_DonationKind.Location = New System.Drawing.Point(504, 68)
    Me.Txt_DonationKind.Name = "Txt_DonationKind"
    Me.Txt_DonationKind.Size = New System.Drawing.Size(165, 22)
    Me.Txt_DonationKind.TabIndex = 7
    '
    'Lbl_DonationKind
    '
    Me.Lbl_DonationKind.AutoSize = True
    Me.Lbl_DonationKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.Lbl_DonationKind.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lbl_DonationKind.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Lbl_DonationKind.Location = New System.Drawing.Point(336, 68)
    Me.Lbl_DonationKind.Name = "Lbl_DonationKind"
    Me.Lbl_DonationKind.Size = New System.Drawing.Size(126, 22)
    Me.Lbl_DonationKind.TabIndex = 40
    Me.Lbl_DonationKind.Text = "Donate Amount:"
    '
    'Cmb_IDNo
    '
    Me.Cmb_IDNo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cmb_IDNo.FormattingEnabled = True
    Me.Cmb_IDNo.Location = New System.Drawing.Point(162, 1)
    Me.Cmb_IDNo.Name = "Cmb_IDNo"
    Me.Cmb_IDNo.Size = New System.Drawing.Size(174, 22)
    Me.Cmb_IDNo.TabIndex = 0
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.BackColor = System.Drawing.SystemColors.Control
    Me.Label8.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.ForeColor = System.Drawing.Color.Red
    Me.Label8.Location = New System.Drawing.Point(20, 1)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(67, 22)
    Me.Label8.TabIndex = 39
    Me.Label8.Text = "ID NO :"
    '
    'CmbCentre
    '
    Me.CmbCentre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.CmbCentre.Enabled = False
    Me.CmbCentre.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CmbCentre.FormattingEnabled = True
    Me.CmbCentre.Location = New System.Drawing.Point(172, 25)
    Me.CmbCentre.Name = "CmbCentre"
    Me.CmbCentre.Size = New System.Drawing.Size(174, 23)
    Me.CmbCentre.TabIndex = 0
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.BackColor = System.Drawing.SystemColors.Control
    Me.Label7.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.Color.Fuchsia
    Me.Label7.Location = New System.Drawing.Point(30, 26)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(134, 22)
    Me.Label7.TabIndex = 59
    Me.Label7.Text = "Donation Centre :"
    '
    'GroupBox5
    '
    Me.GroupBox5.Controls.Add(Me.BtnCencelDonation)
    Me.GroupBox5.Controls.Add(Me.TxtCancelRecieptNo)
    Me.GroupBox5.Controls.Add(Me.Label16)
    Me.GroupBox5.Controls.Add(Me.Label13)
    Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox5.Location = New System.Drawing.Point(529, 42)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New System.Drawing.Size(245, 103)
    Me.GroupBox5.TabIndex = 55
    Me.GroupBox5.TabStop = False
    Me.GroupBox5.Text = "Cancel Donation :"
    Me.GroupBox5.Visible = False
    '
    'TxtCancelRecieptNo
    '
    Me.TxtCancelRecieptNo.Location = New System.Drawing.Point(112, 32)
    Me.TxtCancelRecieptNo.Name = "TxtCancelRecieptNo"
    Me.TxtCancelRecieptNo.Size = New System.Drawing.Size(129, 29)
    Me.TxtCancelRecieptNo.TabIndex = 4
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label16.Location = New System.Drawing.Point(1, 30)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(115, 24)
    Me.Label16.TabIndex = 2
    Me.Label16.Text = "Reciept No.-"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Image = My.Resources.Delete
    Me.Label13.Location = New System.Drawing.Point(226, 2)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(15, 24)
    Me.Label13.TabIndex = 0
    Me.Label13.Text = " "
    '
    'LblCompanyName
    '
    Me.LblCompanyName.AutoSize = True
    Me.LblCompanyName.BackColor = System.Drawing.Color.Maroon
    Me.LblCompanyName.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCompanyName.ForeColor = System.Drawing.Color.Cyan
    Me.LblCompanyName.Location = New System.Drawing.Point(353, 2)
    Me.LblCompanyName.Name = "LblCompanyName"
    Me.LblCompanyName.Size = New System.Drawing.Size(130, 22)
    Me.LblCompanyName.TabIndex = 61
    Me.LblCompanyName.Text = "Comapany Name-"
    Me.LblCompanyName.Visible = False
    '
    'Label43
    '
    Me.Label43.AutoSize = True
    Me.Label43.BackColor = System.Drawing.Color.Maroon
    Me.Label43.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label43.ForeColor = System.Drawing.Color.Cyan
    Me.Label43.Location = New System.Drawing.Point(222, 2)
    Me.Label43.Name = "Label43"
    Me.Label43.Size = New System.Drawing.Size(130, 22)
    Me.Label43.TabIndex = 60
    Me.Label43.Text = "Comapany Name-"
    Me.Label43.Visible = False
    '
    'Donation
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(948, 617)
    Me.Controls.Add(Me.LblCompanyName)
    Me.Controls.Add(Me.Label43)
    Me.Controls.Add(Me.GroupBox5)
    Me.Controls.Add(Me.CmbCentre)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Button1)
    Me.Name = "Donation"
    Me.Text = "DONATION BOOK"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.GroupBox5.ResumeLayout(False)
    Me.GroupBox5.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_Donate As System.Windows.Forms.Button
    Friend WithEvents Lbl_PhotoName As System.Windows.Forms.Label
    Friend WithEvents Lbl_NOK As System.Windows.Forms.Label
    Friend WithEvents Lbl_Reg_Date As System.Windows.Forms.Label
    Friend WithEvents Lbl_DOB As System.Windows.Forms.Label
    Friend WithEvents Lbl_Age As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sex As System.Windows.Forms.Label
    Friend WithEvents Lbl_Country As System.Windows.Forms.Label
    Friend WithEvents Lbl_State As System.Windows.Forms.Label
    Friend WithEvents Lbl_Pincode As System.Windows.Forms.Label
    Friend WithEvents Lbl_District As System.Windows.Forms.Label
    Friend WithEvents Lbl_Email2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MobNo2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_FaxNo2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PhoneNo2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Email1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MobNo1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_FaxNo1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PhoneNo1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Group As System.Windows.Forms.Label
    Friend WithEvents Lbl_Profession As System.Windows.Forms.Label
    Friend WithEvents Lbl_Qualification As System.Windows.Forms.Label
    Friend WithEvents Cmb_IDNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DonationKind As System.Windows.Forms.Label
    Friend WithEvents Txt_DonationKind As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Cmb_DonateTo As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_RemarkTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Cmb_DonationKind As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_DonationHead As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_PhotoNotAvailable As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblPANNO As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblFamily As System.Windows.Forms.Label
    Friend WithEvents Lblf As System.Windows.Forms.Label
    Friend WithEvents TxtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents LBL_NAME As System.Windows.Forms.TextBox
    Friend WithEvents CmbCentre As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtCancelRecieptNo As System.Windows.Forms.TextBox
    Friend WithEvents BtnCencelDonation As System.Windows.Forms.Button
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents LBL_Taluk As System.Windows.Forms.TextBox
    Friend WithEvents LBL_VP As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Txt_RecieptNo As System.Windows.Forms.MaskedTextBox

End Class
