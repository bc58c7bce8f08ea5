<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MREntry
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TxtOthers = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtAllergic = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ChkDiabetic = New System.Windows.Forms.CheckBox()
        Me.ChkAsthamatic = New System.Windows.Forms.CheckBox()
        Me.ChkHypertensive = New System.Windows.Forms.CheckBox()
        Me.ChkOneEyed = New System.Windows.Forms.CheckBox()
        Me.ChkCardiac = New System.Windows.Forms.CheckBox()
        Me.TxtLastUnit = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtBaseUnit = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtCity = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtLastVisit = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtGender = New System.Windows.Forms.TextBox()
        Me.TxtAge = New System.Windows.Forms.TextBox()
        Me.TxtNextKin = New System.Windows.Forms.TextBox()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtMrNo = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DtpFUPVisit = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CmbIDescription = New System.Windows.Forms.ComboBox()
        Me.CmbICode = New System.Windows.Forms.ComboBox()
        Me.CmbEye = New System.Windows.Forms.ComboBox()
        Me.CmbDoctor = New System.Windows.Forms.ComboBox()
        Me.CmbLocation = New System.Windows.Forms.ComboBox()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DgvDetails = New System.Windows.Forms.DataGridView()
        Me.ColVisitDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEye = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDoctor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIPOP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DgvDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.TxtOthers)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.TxtAllergic)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.ChkDiabetic)
        Me.Panel1.Controls.Add(Me.ChkAsthamatic)
        Me.Panel1.Controls.Add(Me.ChkHypertensive)
        Me.Panel1.Controls.Add(Me.ChkOneEyed)
        Me.Panel1.Controls.Add(Me.ChkCardiac)
        Me.Panel1.Controls.Add(Me.TxtLastUnit)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.TxtBaseUnit)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.TxtCity)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TxtAddress)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TxtLastVisit)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TxtGender)
        Me.Panel1.Controls.Add(Me.TxtAge)
        Me.Panel1.Controls.Add(Me.TxtNextKin)
        Me.Panel1.Controls.Add(Me.TxtName)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TxtMrNo)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.DtpFUPVisit)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(933, 216)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(766, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(158, 28)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "&Update Changes"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtOthers
        '
        Me.TxtOthers.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOthers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOthers.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOthers.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOthers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtOthers.Location = New System.Drawing.Point(111, 178)
        Me.TxtOthers.MaxLength = 15
        Me.TxtOthers.Name = "TxtOthers"
        Me.TxtOthers.ReadOnly = True
        Me.TxtOthers.Size = New System.Drawing.Size(260, 26)
        Me.TxtOthers.TabIndex = 8
        Me.TxtOthers.Text = "XXX"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 18)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "Specify Others:"
        '
        'TxtAllergic
        '
        Me.TxtAllergic.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAllergic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAllergic.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAllergic.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAllergic.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAllergic.Location = New System.Drawing.Point(682, 152)
        Me.TxtAllergic.MaxLength = 15
        Me.TxtAllergic.Name = "TxtAllergic"
        Me.TxtAllergic.ReadOnly = True
        Me.TxtAllergic.Size = New System.Drawing.Size(242, 26)
        Me.TxtAllergic.TabIndex = 7
        Me.TxtAllergic.Text = "XXX"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(609, 153)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 18)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "Allergic"
        '
        'ChkDiabetic
        '
        Me.ChkDiabetic.AutoSize = True
        Me.ChkDiabetic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDiabetic.Location = New System.Drawing.Point(514, 155)
        Me.ChkDiabetic.Name = "ChkDiabetic"
        Me.ChkDiabetic.Size = New System.Drawing.Size(73, 17)
        Me.ChkDiabetic.TabIndex = 6
        Me.ChkDiabetic.Text = "Diabetic"
        Me.ChkDiabetic.UseVisualStyleBackColor = True
        '
        'ChkAsthamatic
        '
        Me.ChkAsthamatic.AutoSize = True
        Me.ChkAsthamatic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAsthamatic.Location = New System.Drawing.Point(387, 155)
        Me.ChkAsthamatic.Name = "ChkAsthamatic"
        Me.ChkAsthamatic.Size = New System.Drawing.Size(88, 17)
        Me.ChkAsthamatic.TabIndex = 5
        Me.ChkAsthamatic.Text = "Asthamatic"
        Me.ChkAsthamatic.UseVisualStyleBackColor = True
        '
        'ChkHypertensive
        '
        Me.ChkHypertensive.AutoSize = True
        Me.ChkHypertensive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHypertensive.Location = New System.Drawing.Point(260, 155)
        Me.ChkHypertensive.Name = "ChkHypertensive"
        Me.ChkHypertensive.Size = New System.Drawing.Size(100, 17)
        Me.ChkHypertensive.TabIndex = 4
        Me.ChkHypertensive.Text = "Hypertensive"
        Me.ChkHypertensive.UseVisualStyleBackColor = True
        '
        'ChkOneEyed
        '
        Me.ChkOneEyed.AutoSize = True
        Me.ChkOneEyed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOneEyed.Location = New System.Drawing.Point(133, 155)
        Me.ChkOneEyed.Name = "ChkOneEyed"
        Me.ChkOneEyed.Size = New System.Drawing.Size(81, 17)
        Me.ChkOneEyed.TabIndex = 3
        Me.ChkOneEyed.Text = "One Eyed"
        Me.ChkOneEyed.UseVisualStyleBackColor = True
        '
        'ChkCardiac
        '
        Me.ChkCardiac.AutoSize = True
        Me.ChkCardiac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCardiac.Location = New System.Drawing.Point(6, 155)
        Me.ChkCardiac.Name = "ChkCardiac"
        Me.ChkCardiac.Size = New System.Drawing.Size(69, 17)
        Me.ChkCardiac.TabIndex = 2
        Me.ChkCardiac.Text = "Cardiac"
        Me.ChkCardiac.UseVisualStyleBackColor = True
        '
        'TxtLastUnit
        '
        Me.TxtLastUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtLastUnit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLastUnit.Enabled = False
        Me.TxtLastUnit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLastUnit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLastUnit.Location = New System.Drawing.Point(458, 105)
        Me.TxtLastUnit.MaxLength = 15
        Me.TxtLastUnit.Name = "TxtLastUnit"
        Me.TxtLastUnit.ReadOnly = True
        Me.TxtLastUnit.Size = New System.Drawing.Size(268, 19)
        Me.TxtLastUnit.TabIndex = 50
        Me.TxtLastUnit.Text = "XXX"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(344, 105)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 18)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Last Unit Visited"
        '
        'TxtBaseUnit
        '
        Me.TxtBaseUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtBaseUnit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBaseUnit.Enabled = False
        Me.TxtBaseUnit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBaseUnit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtBaseUnit.Location = New System.Drawing.Point(75, 105)
        Me.TxtBaseUnit.MaxLength = 15
        Me.TxtBaseUnit.Name = "TxtBaseUnit"
        Me.TxtBaseUnit.ReadOnly = True
        Me.TxtBaseUnit.Size = New System.Drawing.Size(268, 19)
        Me.TxtBaseUnit.TabIndex = 48
        Me.TxtBaseUnit.Text = "XXX"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 18)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Base Unit"
        '
        'TxtCity
        '
        Me.TxtCity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCity.Enabled = False
        Me.TxtCity.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCity.Location = New System.Drawing.Point(406, 70)
        Me.TxtCity.MaxLength = 15
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.ReadOnly = True
        Me.TxtCity.Size = New System.Drawing.Size(268, 19)
        Me.TxtCity.TabIndex = 46
        Me.TxtCity.Text = "XXX"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(342, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 18)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "City"
        '
        'TxtAddress
        '
        Me.TxtAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAddress.Enabled = False
        Me.TxtAddress.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAddress.Location = New System.Drawing.Point(67, 71)
        Me.TxtAddress.MaxLength = 15
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.ReadOnly = True
        Me.TxtAddress.Size = New System.Drawing.Size(268, 19)
        Me.TxtAddress.TabIndex = 44
        Me.TxtAddress.Text = "XXX"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 18)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "Address"
        '
        'TxtLastVisit
        '
        Me.TxtLastVisit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtLastVisit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLastVisit.Enabled = False
        Me.TxtLastVisit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLastVisit.Location = New System.Drawing.Point(710, 11)
        Me.TxtLastVisit.MaxLength = 15
        Me.TxtLastVisit.Name = "TxtLastVisit"
        Me.TxtLastVisit.ReadOnly = True
        Me.TxtLastVisit.Size = New System.Drawing.Size(126, 19)
        Me.TxtLastVisit.TabIndex = 42
        Me.TxtLastVisit.Text = "XXX"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(609, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 18)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Last Visit Date"
        '
        'TxtGender
        '
        Me.TxtGender.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtGender.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGender.Enabled = False
        Me.TxtGender.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGender.Location = New System.Drawing.Point(829, 46)
        Me.TxtGender.MaxLength = 15
        Me.TxtGender.Name = "TxtGender"
        Me.TxtGender.ReadOnly = True
        Me.TxtGender.Size = New System.Drawing.Size(45, 19)
        Me.TxtGender.TabIndex = 40
        Me.TxtGender.Text = "X"
        '
        'TxtAge
        '
        Me.TxtAge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAge.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAge.Enabled = False
        Me.TxtAge.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAge.Location = New System.Drawing.Point(711, 48)
        Me.TxtAge.MaxLength = 15
        Me.TxtAge.Name = "TxtAge"
        Me.TxtAge.ReadOnly = True
        Me.TxtAge.Size = New System.Drawing.Size(46, 19)
        Me.TxtAge.TabIndex = 39
        Me.TxtAge.Text = "00"
        '
        'TxtNextKin
        '
        Me.TxtNextKin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtNextKin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNextKin.Enabled = False
        Me.TxtNextKin.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNextKin.Location = New System.Drawing.Point(406, 46)
        Me.TxtNextKin.MaxLength = 15
        Me.TxtNextKin.Name = "TxtNextKin"
        Me.TxtNextKin.ReadOnly = True
        Me.TxtNextKin.Size = New System.Drawing.Size(271, 19)
        Me.TxtNextKin.TabIndex = 38
        Me.TxtNextKin.Text = "XXX"
        '
        'TxtName
        '
        Me.TxtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtName.Enabled = False
        Me.TxtName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtName.Location = New System.Drawing.Point(48, 45)
        Me.TxtName.MaxLength = 15
        Me.TxtName.Name = "TxtName"
        Me.TxtName.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(268, 19)
        Me.TxtName.TabIndex = 37
        Me.TxtName.Text = "XXX"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(763, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 18)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Gender"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(679, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 18)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Age"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(317, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 18)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Next_of_Kin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 18)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Name"
        '
        'TxtMrNo
        '
        Me.TxtMrNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMrNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMrNo.Location = New System.Drawing.Point(211, 8)
        Me.TxtMrNo.MaxLength = 15
        Me.TxtMrNo.Name = "TxtMrNo"
        Me.TxtMrNo.Size = New System.Drawing.Size(186, 26)
        Me.TxtMrNo.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(204, 18)
        Me.Label28.TabIndex = 31
        Me.Label28.Text = "Enter Mr No. and Pres Enter Key"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(403, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 18)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Visit Date"
        '
        'DtpFUPVisit
        '
        Me.DtpFUPVisit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFUPVisit.Location = New System.Drawing.Point(491, 10)
        Me.DtpFUPVisit.Name = "DtpFUPVisit"
        Me.DtpFUPVisit.Size = New System.Drawing.Size(104, 20)
        Me.DtpFUPVisit.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CmbIDescription)
        Me.Panel2.Controls.Add(Me.CmbICode)
        Me.Panel2.Controls.Add(Me.CmbEye)
        Me.Panel2.Controls.Add(Me.CmbDoctor)
        Me.Panel2.Controls.Add(Me.CmbLocation)
        Me.Panel2.Controls.Add(Me.CmbType)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Location = New System.Drawing.Point(12, 234)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(933, 73)
        Me.Panel2.TabIndex = 1
        '
        'CmbIDescription
        '
        Me.CmbIDescription.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbIDescription.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIDescription.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIDescription.FormattingEnabled = True
        Me.CmbIDescription.Location = New System.Drawing.Point(201, 41)
        Me.CmbIDescription.Name = "CmbIDescription"
        Me.CmbIDescription.Size = New System.Drawing.Size(327, 21)
        Me.CmbIDescription.TabIndex = 15
        '
        'CmbICode
        '
        Me.CmbICode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbICode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbICode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbICode.FormattingEnabled = True
        Me.CmbICode.Location = New System.Drawing.Point(75, 41)
        Me.CmbICode.Name = "CmbICode"
        Me.CmbICode.Size = New System.Drawing.Size(120, 21)
        Me.CmbICode.TabIndex = 14
        '
        'CmbEye
        '
        Me.CmbEye.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbEye.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbEye.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEye.FormattingEnabled = True
        Me.CmbEye.Location = New System.Drawing.Point(804, 9)
        Me.CmbEye.Name = "CmbEye"
        Me.CmbEye.Size = New System.Drawing.Size(120, 21)
        Me.CmbEye.TabIndex = 13
        '
        'CmbDoctor
        '
        Me.CmbDoctor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbDoctor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDoctor.FormattingEnabled = True
        Me.CmbDoctor.Location = New System.Drawing.Point(533, 9)
        Me.CmbDoctor.Name = "CmbDoctor"
        Me.CmbDoctor.Size = New System.Drawing.Size(224, 21)
        Me.CmbDoctor.TabIndex = 12
        '
        'CmbLocation
        '
        Me.CmbLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLocation.FormattingEnabled = True
        Me.CmbLocation.Location = New System.Drawing.Point(257, 9)
        Me.CmbLocation.Name = "CmbLocation"
        Me.CmbLocation.Size = New System.Drawing.Size(224, 21)
        Me.CmbLocation.TabIndex = 11
        '
        'CmbType
        '
        Me.CmbType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Location = New System.Drawing.Point(60, 9)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(135, 21)
        Me.CmbType.TabIndex = 10
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(819, 34)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(102, 28)
        Me.Button5.TabIndex = 19
        Me.Button5.Text = "Next &Patient"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(733, 34)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(82, 28)
        Me.Button4.TabIndex = 18
        Me.Button4.Text = "&Delete"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(640, 34)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 28)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Ca&ncel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(545, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 28)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "&Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(480, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 18)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Doctor:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 44)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 18)
        Me.Label22.TabIndex = 34
        Me.Label22.Text = "ICD Code : "
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(763, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 18)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "Eye:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 18)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "TYPE"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(194, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 18)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Location:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.DgvDetails)
        Me.Panel3.Location = New System.Drawing.Point(12, 313)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(933, 232)
        Me.Panel3.TabIndex = 2
        '
        'DgvDetails
        '
        Me.DgvDetails.AllowUserToAddRows = False
        Me.DgvDetails.AllowUserToDeleteRows = False
        Me.DgvDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColVisitDate, Me.ColCode, Me.ColDescription, Me.ColEye, Me.ColType, Me.ColDoctor, Me.ColIPOP, Me.ColLocation})
        Me.DgvDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDetails.Location = New System.Drawing.Point(0, 0)
        Me.DgvDetails.Name = "DgvDetails"
        Me.DgvDetails.ReadOnly = True
        Me.DgvDetails.Size = New System.Drawing.Size(933, 232)
        Me.DgvDetails.TabIndex = 20
        '
        'ColVisitDate
        '
        Me.ColVisitDate.HeaderText = "Visit Date"
        Me.ColVisitDate.Name = "ColVisitDate"
        Me.ColVisitDate.ReadOnly = True
        '
        'ColCode
        '
        Me.ColCode.HeaderText = "ICD Code"
        Me.ColCode.Name = "ColCode"
        Me.ColCode.ReadOnly = True
        Me.ColCode.Width = 80
        '
        'ColDescription
        '
        Me.ColDescription.HeaderText = "ICD Description"
        Me.ColDescription.Name = "ColDescription"
        Me.ColDescription.ReadOnly = True
        Me.ColDescription.Width = 180
        '
        'ColEye
        '
        Me.ColEye.HeaderText = "Eye"
        Me.ColEye.Name = "ColEye"
        Me.ColEye.ReadOnly = True
        Me.ColEye.Width = 50
        '
        'ColType
        '
        Me.ColType.HeaderText = "Type"
        Me.ColType.Name = "ColType"
        Me.ColType.ReadOnly = True
        '
        'ColDoctor
        '
        Me.ColDoctor.HeaderText = "Doctor"
        Me.ColDoctor.Name = "ColDoctor"
        Me.ColDoctor.ReadOnly = True
        '
        'ColIPOP
        '
        Me.ColIPOP.HeaderText = "IP/OP"
        Me.ColIPOP.Name = "ColIPOP"
        Me.ColIPOP.ReadOnly = True
        '
        'ColLocation
        '
        Me.ColLocation.HeaderText = "Location"
        Me.ColLocation.Name = "ColLocation"
        Me.ColLocation.ReadOnly = True
        Me.ColLocation.Width = 150
        '
        'MREntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(957, 548)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "MREntry"
        Me.Text = "MREntry"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.DgvDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents DtpFUPVisit As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtMrNo As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtGender As System.Windows.Forms.TextBox
    Friend WithEvents TxtAge As System.Windows.Forms.TextBox
    Friend WithEvents TxtNextKin As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtLastUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtBaseUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtLastVisit As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtAllergic As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ChkDiabetic As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAsthamatic As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHypertensive As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOneEyed As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCardiac As System.Windows.Forms.CheckBox
    Friend WithEvents TxtOthers As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CmbEye As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents CmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CmbIDescription As System.Windows.Forms.ComboBox
    Friend WithEvents CmbICode As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DgvDetails As System.Windows.Forms.DataGridView
    Friend WithEvents ColVisitDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEye As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDoctor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIPOP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColLocation As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
