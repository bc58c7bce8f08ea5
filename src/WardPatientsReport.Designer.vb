<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WardPatientsReport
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmbPatientType = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.RdbDischargedPatient = New System.Windows.Forms.RadioButton
        Me.CmbReceiveBy = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtIPANo = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.DTP2 = New System.Windows.Forms.DateTimePicker
        Me.LblDateTo = New System.Windows.Forms.Label
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.LblDateFrom = New System.Windows.Forms.Label
        Me.ChkDateFilter = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.RdbAllPatients = New System.Windows.Forms.RadioButton
        Me.RdbAdmittedPatients = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmbPatientStatus = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbRoomNo = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbRoomType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtCampCode = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnSubmit = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LblWaitingPatients = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.LblReceivedPatients = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.LblFreePatients = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.LblPaidPatients = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.LblAdmittedPatients = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LblSurgeryDone = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.LblDirectPatients = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.LblCampPatients = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LblTotalPatient = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtnExport = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.DGVPatientDetail = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ChkAgefilter = New System.Windows.Forms.CheckBox
        Me.NudAgeFrom = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.NudTo = New System.Windows.Forms.NumericUpDown
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DGVPatientDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudAgeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(791, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "WARD PATIENTS REPORT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(4, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(790, 497)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(782, 471)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.NudTo)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.NudAgeFrom)
        Me.GroupBox1.Controls.Add(Me.ChkAgefilter)
        Me.GroupBox1.Controls.Add(Me.CmbPatientType)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.RdbDischargedPatient)
        Me.GroupBox1.Controls.Add(Me.CmbReceiveBy)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TxtIPANo)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.DTP2)
        Me.GroupBox1.Controls.Add(Me.LblDateTo)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.LblDateFrom)
        Me.GroupBox1.Controls.Add(Me.ChkDateFilter)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.RdbAllPatients)
        Me.GroupBox1.Controls.Add(Me.RdbAdmittedPatients)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.CmbPatientStatus)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CmbRoomNo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CmbRoomType)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtCampCode)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BtnExit)
        Me.GroupBox1.Controls.Add(Me.BtnSubmit)
        Me.GroupBox1.Location = New System.Drawing.Point(125, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(541, 451)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Apply filters:"
        '
        'CmbPatientType
        '
        Me.CmbPatientType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Location = New System.Drawing.Point(253, 320)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(236, 27)
        Me.CmbPatientType.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(96, 323)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 19)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Patient Type:"
        '
        'RdbDischargedPatient
        '
        Me.RdbDischargedPatient.AutoSize = True
        Me.RdbDischargedPatient.Location = New System.Drawing.Point(324, 30)
        Me.RdbDischargedPatient.Name = "RdbDischargedPatient"
        Me.RdbDischargedPatient.Size = New System.Drawing.Size(92, 23)
        Me.RdbDischargedPatient.TabIndex = 1
        Me.RdbDischargedPatient.Text = "Discharge"
        Me.RdbDischargedPatient.UseVisualStyleBackColor = True
        '
        'CmbReceiveBy
        '
        Me.CmbReceiveBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbReceiveBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbReceiveBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbReceiveBy.FormattingEnabled = True
        Me.CmbReceiveBy.Location = New System.Drawing.Point(253, 352)
        Me.CmbReceiveBy.Name = "CmbReceiveBy"
        Me.CmbReceiveBy.Size = New System.Drawing.Size(236, 27)
        Me.CmbReceiveBy.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(109, 355)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 19)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Receive By:"
        '
        'TxtIPANo
        '
        Me.TxtIPANo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIPANo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPANo.Location = New System.Drawing.Point(253, 163)
        Me.TxtIPANo.MaxLength = 15
        Me.TxtIPANo.Name = "TxtIPANo"
        Me.TxtIPANo.Size = New System.Drawing.Size(236, 27)
        Me.TxtIPANo.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(87, 165)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 19)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "Enter IPA No. :"
        '
        'DTP2
        '
        Me.DTP2.Enabled = False
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(253, 132)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(236, 27)
        Me.DTP2.TabIndex = 4
        '
        'LblDateTo
        '
        Me.LblDateTo.AutoSize = True
        Me.LblDateTo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDateTo.Location = New System.Drawing.Point(166, 138)
        Me.LblDateTo.Name = "LblDateTo"
        Me.LblDateTo.Size = New System.Drawing.Size(29, 19)
        Me.LblDateTo.TabIndex = 45
        Me.LblDateTo.Text = "To:"
        '
        'DTP1
        '
        Me.DTP1.Enabled = False
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(253, 94)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(236, 27)
        Me.DTP1.TabIndex = 3
        '
        'LblDateFrom
        '
        Me.LblDateFrom.AutoSize = True
        Me.LblDateFrom.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDateFrom.Location = New System.Drawing.Point(39, 94)
        Me.LblDateFrom.Name = "LblDateFrom"
        Me.LblDateFrom.Size = New System.Drawing.Size(156, 19)
        Me.LblDateFrom.TabIndex = 43
        Me.LblDateFrom.Text = "Admission Date from:"
        '
        'ChkDateFilter
        '
        Me.ChkDateFilter.AutoSize = True
        Me.ChkDateFilter.Location = New System.Drawing.Point(253, 67)
        Me.ChkDateFilter.Name = "ChkDateFilter"
        Me.ChkDateFilter.Size = New System.Drawing.Size(15, 14)
        Me.ChkDateFilter.TabIndex = 2
        Me.ChkDateFilter.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(69, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 19)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Apply Date filter:"
        '
        'RdbAllPatients
        '
        Me.RdbAllPatients.AutoSize = True
        Me.RdbAllPatients.Location = New System.Drawing.Point(417, 30)
        Me.RdbAllPatients.Name = "RdbAllPatients"
        Me.RdbAllPatients.Size = New System.Drawing.Size(72, 23)
        Me.RdbAllPatients.TabIndex = 1
        Me.RdbAllPatients.Text = "All Pt's"
        Me.RdbAllPatients.UseVisualStyleBackColor = True
        '
        'RdbAdmittedPatients
        '
        Me.RdbAdmittedPatients.AutoSize = True
        Me.RdbAdmittedPatients.Location = New System.Drawing.Point(253, 30)
        Me.RdbAdmittedPatients.Name = "RdbAdmittedPatients"
        Me.RdbAdmittedPatients.Size = New System.Drawing.Size(65, 23)
        Me.RdbAdmittedPatients.TabIndex = 0
        Me.RdbAdmittedPatients.Text = "Admit"
        Me.RdbAdmittedPatients.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(86, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 19)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Patient Status:"
        '
        'CmbPatientStatus
        '
        Me.CmbPatientStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientStatus.FormattingEnabled = True
        Me.CmbPatientStatus.Location = New System.Drawing.Point(253, 288)
        Me.CmbPatientStatus.Name = "CmbPatientStatus"
        Me.CmbPatientStatus.Size = New System.Drawing.Size(236, 27)
        Me.CmbPatientStatus.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(86, 291)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 19)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Patient Status:"
        '
        'CmbRoomNo
        '
        Me.CmbRoomNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRoomNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRoomNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRoomNo.FormattingEnabled = True
        Me.CmbRoomNo.Location = New System.Drawing.Point(253, 257)
        Me.CmbRoomNo.Name = "CmbRoomNo"
        Me.CmbRoomNo.Size = New System.Drawing.Size(236, 27)
        Me.CmbRoomNo.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(132, 260)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 19)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Bed No:"
        '
        'CmbRoomType
        '
        Me.CmbRoomType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRoomType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRoomType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRoomType.FormattingEnabled = True
        Me.CmbRoomType.Location = New System.Drawing.Point(253, 226)
        Me.CmbRoomType.Name = "CmbRoomType"
        Me.CmbRoomType.Size = New System.Drawing.Size(236, 27)
        Me.CmbRoomType.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(105, 229)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 19)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Room Type:"
        '
        'TxtCampCode
        '
        Me.TxtCampCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCampCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCampCode.Location = New System.Drawing.Point(253, 194)
        Me.TxtCampCode.MaxLength = 30
        Me.TxtCampCode.Name = "TxtCampCode"
        Me.TxtCampCode.Size = New System.Drawing.Size(236, 27)
        Me.TxtCampCode.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(61, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 19)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Enter Camp Code :"
        '
        'BtnExit
        '
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.Location = New System.Drawing.Point(337, 415)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(85, 30)
        Me.BtnExit.TabIndex = 15
        Me.BtnExit.Text = "&Close"
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Exit")
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Location = New System.Drawing.Point(253, 415)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(85, 30)
        Me.BtnSubmit.TabIndex = 14
        Me.BtnSubmit.Text = "Submit"
        Me.ToolTip1.SetToolTip(Me.BtnSubmit, "Get Report")
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.DGVPatientDetail)
        Me.TabPage2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(782, 471)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.LblWaitingPatients)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.LblReceivedPatients)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.LblFreePatients)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.LblPaidPatients)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.LblAdmittedPatients)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.LblSurgeryDone)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.LblDirectPatients)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.LblCampPatients)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.LblTotalPatient)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.BtnExport)
        Me.GroupBox2.Controls.Add(Me.BtnBack)
        Me.GroupBox2.Controls.Add(Me.BtnClose)
        Me.GroupBox2.Location = New System.Drawing.Point(3, -8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(776, 68)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'LblWaitingPatients
        '
        Me.LblWaitingPatients.AutoSize = True
        Me.LblWaitingPatients.ForeColor = System.Drawing.Color.Blue
        Me.LblWaitingPatients.Location = New System.Drawing.Point(651, 45)
        Me.LblWaitingPatients.Name = "LblWaitingPatients"
        Me.LblWaitingPatients.Size = New System.Drawing.Size(17, 19)
        Me.LblWaitingPatients.TabIndex = 34
        Me.LblWaitingPatients.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(522, 45)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(132, 19)
        Me.Label28.TabIndex = 33
        Me.Label28.Text = "Wait for Receiving:"
        '
        'LblReceivedPatients
        '
        Me.LblReceivedPatients.AutoSize = True
        Me.LblReceivedPatients.ForeColor = System.Drawing.Color.Black
        Me.LblReceivedPatients.Location = New System.Drawing.Point(651, 14)
        Me.LblReceivedPatients.Name = "LblReceivedPatients"
        Me.LblReceivedPatients.Size = New System.Drawing.Size(17, 19)
        Me.LblReceivedPatients.TabIndex = 32
        Me.LblReceivedPatients.Text = "0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(522, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 19)
        Me.Label30.TabIndex = 31
        Me.Label30.Text = "Received Pt's:"
        '
        'LblFreePatients
        '
        Me.LblFreePatients.AutoSize = True
        Me.LblFreePatients.ForeColor = System.Drawing.Color.Blue
        Me.LblFreePatients.Location = New System.Drawing.Point(478, 45)
        Me.LblFreePatients.Name = "LblFreePatients"
        Me.LblFreePatients.Size = New System.Drawing.Size(17, 19)
        Me.LblFreePatients.TabIndex = 30
        Me.LblFreePatients.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(411, 45)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 19)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Free Pt's:"
        '
        'LblPaidPatients
        '
        Me.LblPaidPatients.AutoSize = True
        Me.LblPaidPatients.ForeColor = System.Drawing.Color.Blue
        Me.LblPaidPatients.Location = New System.Drawing.Point(478, 14)
        Me.LblPaidPatients.Name = "LblPaidPatients"
        Me.LblPaidPatients.Size = New System.Drawing.Size(17, 19)
        Me.LblPaidPatients.TabIndex = 28
        Me.LblPaidPatients.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(411, 14)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 19)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "Paid Pt's:"
        '
        'LblAdmittedPatients
        '
        Me.LblAdmittedPatients.AutoSize = True
        Me.LblAdmittedPatients.ForeColor = System.Drawing.Color.Blue
        Me.LblAdmittedPatients.Location = New System.Drawing.Point(361, 45)
        Me.LblAdmittedPatients.Name = "LblAdmittedPatients"
        Me.LblAdmittedPatients.Size = New System.Drawing.Size(17, 19)
        Me.LblAdmittedPatients.TabIndex = 26
        Me.LblAdmittedPatients.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(264, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 19)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Admit Pt's:"
        '
        'LblSurgeryDone
        '
        Me.LblSurgeryDone.AutoSize = True
        Me.LblSurgeryDone.ForeColor = System.Drawing.Color.Blue
        Me.LblSurgeryDone.Location = New System.Drawing.Point(361, 14)
        Me.LblSurgeryDone.Name = "LblSurgeryDone"
        Me.LblSurgeryDone.Size = New System.Drawing.Size(17, 19)
        Me.LblSurgeryDone.TabIndex = 20
        Me.LblSurgeryDone.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(264, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 19)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Surgery Done:"
        '
        'LblDirectPatients
        '
        Me.LblDirectPatients.AutoSize = True
        Me.LblDirectPatients.ForeColor = System.Drawing.Color.Blue
        Me.LblDirectPatients.Location = New System.Drawing.Point(214, 45)
        Me.LblDirectPatients.Name = "LblDirectPatients"
        Me.LblDirectPatients.Size = New System.Drawing.Size(17, 19)
        Me.LblDirectPatients.TabIndex = 18
        Me.LblDirectPatients.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(134, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 19)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Direct Pt's:"
        '
        'LblCampPatients
        '
        Me.LblCampPatients.AutoSize = True
        Me.LblCampPatients.ForeColor = System.Drawing.Color.Blue
        Me.LblCampPatients.Location = New System.Drawing.Point(214, 14)
        Me.LblCampPatients.Name = "LblCampPatients"
        Me.LblCampPatients.Size = New System.Drawing.Size(17, 19)
        Me.LblCampPatients.TabIndex = 16
        Me.LblCampPatients.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(134, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 19)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Camp Pt's:"
        '
        'LblTotalPatient
        '
        Me.LblTotalPatient.AutoSize = True
        Me.LblTotalPatient.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalPatient.ForeColor = System.Drawing.Color.Blue
        Me.LblTotalPatient.Location = New System.Drawing.Point(70, 14)
        Me.LblTotalPatient.Name = "LblTotalPatient"
        Me.LblTotalPatient.Size = New System.Drawing.Size(17, 19)
        Me.LblTotalPatient.TabIndex = 14
        Me.LblTotalPatient.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(0, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 19)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Total Pt's:"
        '
        'BtnExport
        '
        Me.BtnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExport.BackgroundImage = My.Resources.Resources.Excel
        Me.BtnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExport.Location = New System.Drawing.Point(716, 11)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(30, 30)
        Me.BtnExport.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.BtnExport, "Export 2 Excel")
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnBack.BackgroundImage = My.Resources.Resources.Back
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBack.Location = New System.Drawing.Point(687, 11)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(30, 30)
        Me.BtnBack.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.BtnBack, "go Back")
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(745, 11)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(30, 30)
        Me.BtnClose.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Exit")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'DGVPatientDetail
        '
        Me.DGVPatientDetail.AllowUserToAddRows = False
        Me.DGVPatientDetail.AllowUserToDeleteRows = False
        Me.DGVPatientDetail.AllowUserToResizeRows = False
        Me.DGVPatientDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVPatientDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVPatientDetail.BackgroundColor = System.Drawing.Color.White
        Me.DGVPatientDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPatientDetail.Location = New System.Drawing.Point(3, 62)
        Me.DGVPatientDetail.Name = "DGVPatientDetail"
        Me.DGVPatientDetail.ReadOnly = True
        Me.DGVPatientDetail.RowHeadersVisible = False
        Me.DGVPatientDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPatientDetail.Size = New System.Drawing.Size(776, 406)
        Me.DGVPatientDetail.TabIndex = 6
        '
        'ChkAgefilter
        '
        Me.ChkAgefilter.AutoSize = True
        Me.ChkAgefilter.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAgefilter.Location = New System.Drawing.Point(57, 384)
        Me.ChkAgefilter.Name = "ChkAgefilter"
        Me.ChkAgefilter.Size = New System.Drawing.Size(141, 23)
        Me.ChkAgefilter.TabIndex = 11
        Me.ChkAgefilter.Text = "Apply Age Filter:"
        Me.ChkAgefilter.UseVisualStyleBackColor = True
        '
        'NudAgeFrom
        '
        Me.NudAgeFrom.Enabled = False
        Me.NudAgeFrom.Location = New System.Drawing.Point(253, 383)
        Me.NudAgeFrom.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NudAgeFrom.Name = "NudAgeFrom"
        Me.NudAgeFrom.Size = New System.Drawing.Size(85, 27)
        Me.NudAgeFrom.TabIndex = 12
        Me.NudAgeFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(353, 385)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 19)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "To:"
        '
        'NudTo
        '
        Me.NudTo.Enabled = False
        Me.NudTo.Location = New System.Drawing.Point(404, 383)
        Me.NudTo.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NudTo.Name = "NudTo"
        Me.NudTo.Size = New System.Drawing.Size(85, 27)
        Me.NudTo.TabIndex = 13
        Me.NudTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WardPatientsReport
        '
        Me.AcceptButton = Me.BtnSubmit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(798, 513)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "WardPatientsReport"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DGVPatientDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudAgeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents DGVPatientDetail As System.Windows.Forms.DataGridView
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtCampCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CmbRoomNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbRoomType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents CmbPatientStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RdbAllPatients As System.Windows.Forms.RadioButton
    Friend WithEvents RdbAdmittedPatients As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ChkDateFilter As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblDateFrom As System.Windows.Forms.Label
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDateTo As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblTotalPatient As System.Windows.Forms.Label
    Friend WithEvents LblDirectPatients As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LblCampPatients As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblFreePatients As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LblPaidPatients As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents LblAdmittedPatients As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblSurgeryDone As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblWaitingPatients As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents LblReceivedPatients As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TxtIPANo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmbReceiveBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RdbDischargedPatient As System.Windows.Forms.RadioButton
    Friend WithEvents CmbPatientType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NudTo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NudAgeFrom As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkAgefilter As System.Windows.Forms.CheckBox
End Class
