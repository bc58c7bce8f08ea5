<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PatientTracking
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PnlMRNoIPANo = New System.Windows.Forms.Panel()
        Me.TxtIPANo = New System.Windows.Forms.TextBox()
        Me.TxtMRNo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RdbMRNo_IPANo = New System.Windows.Forms.RadioButton()
        Me.RdbRegFollowupDateFilter = New System.Windows.Forms.RadioButton()
        Me.PnlRegFollowupDate = New System.Windows.Forms.Panel()
        Me.DTP4 = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DTP3 = New System.Windows.Forms.DateTimePicker()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.RdbAllPatient = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlAdmissionDate = New System.Windows.Forms.Panel()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.CmbPatientType = New System.Windows.Forms.ComboBox()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnGenerateReport = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ChkAdmissionDateFilter = New System.Windows.Forms.CheckBox()
        Me.RdbAdmittedPatient = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GrpFilter = New System.Windows.Forms.GroupBox()
        Me.BtnTrackLocation = New System.Windows.Forms.Button()
        Me.BtnDetail = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CmbCellNo = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbDistrict = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbCity = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbNOK = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbPatientName = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblHint = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMIGetPatientDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMITrackPatientLocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        Me.PnlMRNoIPANo.SuspendLayout()
        Me.PnlRegFollowupDate.SuspendLayout()
        Me.PnlAdmissionDate.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpFilter.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.PnlMRNoIPANo)
        Me.GroupBox1.Controls.Add(Me.RdbMRNo_IPANo)
        Me.GroupBox1.Controls.Add(Me.RdbRegFollowupDateFilter)
        Me.GroupBox1.Controls.Add(Me.PnlRegFollowupDate)
        Me.GroupBox1.Controls.Add(Me.BtnClear)
        Me.GroupBox1.Controls.Add(Me.RdbAllPatient)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.PnlAdmissionDate)
        Me.GroupBox1.Controls.Add(Me.CmbPatientType)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnGenerateReport)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ChkAdmissionDateFilter)
        Me.GroupBox1.Controls.Add(Me.RdbAdmittedPatient)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, -8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(994, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PnlMRNoIPANo
        '
        Me.PnlMRNoIPANo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlMRNoIPANo.Controls.Add(Me.TxtIPANo)
        Me.PnlMRNoIPANo.Controls.Add(Me.TxtMRNo)
        Me.PnlMRNoIPANo.Controls.Add(Me.Label1)
        Me.PnlMRNoIPANo.Controls.Add(Me.Label13)
        Me.PnlMRNoIPANo.Enabled = False
        Me.PnlMRNoIPANo.Location = New System.Drawing.Point(447, 78)
        Me.PnlMRNoIPANo.Name = "PnlMRNoIPANo"
        Me.PnlMRNoIPANo.Size = New System.Drawing.Size(444, 30)
        Me.PnlMRNoIPANo.TabIndex = 5
        '
        'TxtIPANo
        '
        Me.TxtIPANo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIPANo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPANo.Location = New System.Drawing.Point(320, 1)
        Me.TxtIPANo.MaxLength = 25
        Me.TxtIPANo.Name = "TxtIPANo"
        Me.TxtIPANo.Size = New System.Drawing.Size(119, 26)
        Me.TxtIPANo.TabIndex = 6
        '
        'TxtMRNo
        '
        Me.TxtMRNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMRNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMRNo.Location = New System.Drawing.Point(63, 1)
        Me.TxtMRNo.MaxLength = 15
        Me.TxtMRNo.Name = "TxtMRNo"
        Me.TxtMRNo.Size = New System.Drawing.Size(129, 26)
        Me.TxtMRNo.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(-1, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "MR No.:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(217, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 19)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "IPA No:"
        '
        'RdbMRNo_IPANo
        '
        Me.RdbMRNo_IPANo.AutoSize = True
        Me.RdbMRNo_IPANo.Location = New System.Drawing.Point(201, 80)
        Me.RdbMRNo_IPANo.Name = "RdbMRNo_IPANo"
        Me.RdbMRNo_IPANo.Size = New System.Drawing.Size(130, 22)
        Me.RdbMRNo_IPANo.TabIndex = 4
        Me.RdbMRNo_IPANo.Text = "MR NO. / IPA No."
        Me.RdbMRNo_IPANo.UseVisualStyleBackColor = True
        '
        'RdbRegFollowupDateFilter
        '
        Me.RdbRegFollowupDateFilter.AutoSize = True
        Me.RdbRegFollowupDateFilter.Location = New System.Drawing.Point(201, 56)
        Me.RdbRegFollowupDateFilter.Name = "RdbRegFollowupDateFilter"
        Me.RdbRegFollowupDateFilter.Size = New System.Drawing.Size(230, 22)
        Me.RdbRegFollowupDateFilter.TabIndex = 3
        Me.RdbRegFollowupDateFilter.Text = "Registration/follow-up date wise"
        Me.RdbRegFollowupDateFilter.UseVisualStyleBackColor = True
        '
        'PnlRegFollowupDate
        '
        Me.PnlRegFollowupDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlRegFollowupDate.Controls.Add(Me.DTP4)
        Me.PnlRegFollowupDate.Controls.Add(Me.Label11)
        Me.PnlRegFollowupDate.Controls.Add(Me.Label12)
        Me.PnlRegFollowupDate.Controls.Add(Me.DTP3)
        Me.PnlRegFollowupDate.Enabled = False
        Me.PnlRegFollowupDate.Location = New System.Drawing.Point(447, 45)
        Me.PnlRegFollowupDate.Name = "PnlRegFollowupDate"
        Me.PnlRegFollowupDate.Size = New System.Drawing.Size(444, 32)
        Me.PnlRegFollowupDate.TabIndex = 4
        '
        'DTP4
        '
        Me.DTP4.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP4.Location = New System.Drawing.Point(341, 2)
        Me.DTP4.Name = "DTP4"
        Me.DTP4.Size = New System.Drawing.Size(98, 26)
        Me.DTP4.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(-1, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(198, 19)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Registration/follow-up Date :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(316, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 19)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "To:"
        '
        'DTP3
        '
        Me.DTP3.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP3.Location = New System.Drawing.Point(221, 2)
        Me.DTP3.Name = "DTP3"
        Me.DTP3.Size = New System.Drawing.Size(94, 26)
        Me.DTP3.TabIndex = 5
        '
        'BtnClear
        '
        Me.BtnClear.BackgroundImage = My.Resources.Resources.clear
        Me.BtnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClear.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClear.Location = New System.Drawing.Point(925, 14)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(34, 29)
        Me.BtnClear.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.BtnClear, "Clear")
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'RdbAllPatient
        '
        Me.RdbAllPatient.AutoSize = True
        Me.RdbAllPatient.Checked = True
        Me.RdbAllPatient.Location = New System.Drawing.Point(201, 11)
        Me.RdbAllPatient.Name = "RdbAllPatient"
        Me.RdbAllPatient.Size = New System.Drawing.Size(68, 22)
        Me.RdbAllPatient.TabIndex = 1
        Me.RdbAllPatient.TabStop = True
        Me.RdbAllPatient.Text = "All Pt's"
        Me.RdbAllPatient.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(113, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 19)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Search Type:"
        '
        'PnlAdmissionDate
        '
        Me.PnlAdmissionDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAdmissionDate.Controls.Add(Me.DTP2)
        Me.PnlAdmissionDate.Controls.Add(Me.Label2)
        Me.PnlAdmissionDate.Controls.Add(Me.Label3)
        Me.PnlAdmissionDate.Controls.Add(Me.DTP1)
        Me.PnlAdmissionDate.Enabled = False
        Me.PnlAdmissionDate.Location = New System.Drawing.Point(583, 12)
        Me.PnlAdmissionDate.Name = "PnlAdmissionDate"
        Me.PnlAdmissionDate.Size = New System.Drawing.Size(308, 32)
        Me.PnlAdmissionDate.TabIndex = 5
        '
        'DTP2
        '
        Me.DTP2.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(205, 2)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(98, 26)
        Me.DTP2.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(-1, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Adm. Date:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(180, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 19)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "To:"
        '
        'DTP1
        '
        Me.DTP1.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(85, 2)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(94, 26)
        Me.DTP1.TabIndex = 5
        '
        'CmbPatientType
        '
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Items.AddRange(New Object() {"All Pt's", "Pay", "Free"})
        Me.CmbPatientType.Location = New System.Drawing.Point(5, 33)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(102, 26)
        Me.CmbPatientType.TabIndex = 0
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(958, 14)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(34, 29)
        Me.BtnClose.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnGenerateReport
        '
        Me.BtnGenerateReport.BackgroundImage = My.Resources.Resources.preview
        Me.BtnGenerateReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnGenerateReport.Location = New System.Drawing.Point(892, 14)
        Me.BtnGenerateReport.Name = "BtnGenerateReport"
        Me.BtnGenerateReport.Size = New System.Drawing.Size(34, 29)
        Me.BtnGenerateReport.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.BtnGenerateReport, "Search Record")
        Me.BtnGenerateReport.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 19)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Pt's Type:"
        '
        'ChkAdmissionDateFilter
        '
        Me.ChkAdmissionDateFilter.AutoSize = True
        Me.ChkAdmissionDateFilter.Enabled = False
        Me.ChkAdmissionDateFilter.Location = New System.Drawing.Point(447, 18)
        Me.ChkAdmissionDateFilter.Name = "ChkAdmissionDateFilter"
        Me.ChkAdmissionDateFilter.Size = New System.Drawing.Size(133, 22)
        Me.ChkAdmissionDateFilter.TabIndex = 4
        Me.ChkAdmissionDateFilter.Text = "Admit Date Filter"
        Me.ChkAdmissionDateFilter.UseVisualStyleBackColor = True
        '
        'RdbAdmittedPatient
        '
        Me.RdbAdmittedPatient.AutoSize = True
        Me.RdbAdmittedPatient.Location = New System.Drawing.Point(201, 32)
        Me.RdbAdmittedPatient.Name = "RdbAdmittedPatient"
        Me.RdbAdmittedPatient.Size = New System.Drawing.Size(110, 22)
        Me.RdbAdmittedPatient.TabIndex = 2
        Me.RdbAdmittedPatient.Text = "Admitted Pt's"
        Me.RdbAdmittedPatient.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.GrpFilter)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(9, 149)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(994, 482)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        '
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.BtnTrackLocation)
        Me.GrpFilter.Controls.Add(Me.BtnDetail)
        Me.GrpFilter.Location = New System.Drawing.Point(930, 0)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(62, 40)
        Me.GrpFilter.TabIndex = 3
        Me.GrpFilter.TabStop = False
        Me.GrpFilter.Visible = False
        '
        'BtnTrackLocation
        '
        Me.BtnTrackLocation.BackgroundImage = My.Resources.Resources.Enquiry
        Me.BtnTrackLocation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnTrackLocation.Location = New System.Drawing.Point(31, 11)
        Me.BtnTrackLocation.Name = "BtnTrackLocation"
        Me.BtnTrackLocation.Size = New System.Drawing.Size(27, 27)
        Me.BtnTrackLocation.TabIndex = 22
        Me.BtnTrackLocation.Text = "&T"
        Me.BtnTrackLocation.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.BtnTrackLocation, "Track Patient Location (Alt+T)")
        Me.BtnTrackLocation.UseVisualStyleBackColor = True
        '
        'BtnDetail
        '
        Me.BtnDetail.BackgroundImage = My.Resources.Resources.ShowGrid
        Me.BtnDetail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnDetail.Location = New System.Drawing.Point(5, 11)
        Me.BtnDetail.Name = "BtnDetail"
        Me.BtnDetail.Size = New System.Drawing.Size(27, 27)
        Me.BtnDetail.TabIndex = 21
        Me.BtnDetail.Text = "&D"
        Me.BtnDetail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.BtnDetail, "Get Patient Detail (Alt+D)")
        Me.BtnDetail.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 22)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(988, 457)
        Me.DataGridView1.TabIndex = 20
        '
        'ToolTip1
        '
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBox3.Controls.Add(Me.LblMessage)
        Me.GroupBox3.Controls.Add(Me.LblHint)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(9, 623)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(994, 32)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'LblMessage
        '
        Me.LblMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.Blue
        Me.LblMessage.Location = New System.Drawing.Point(727, 10)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(263, 19)
        Me.LblMessage.TabIndex = 3
        Me.LblMessage.Text = "0 Records founded !"
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblMessage.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox4.Controls.Add(Me.CmbCellNo)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.CmbDistrict)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.CmbCity)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.CmbNOK)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.CmbPatientName)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(9, 94)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(994, 63)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        '
        'CmbCellNo
        '
        Me.CmbCellNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbCellNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCellNo.DropDownHeight = 450
        Me.CmbCellNo.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCellNo.FormattingEnabled = True
        Me.CmbCellNo.IntegralHeight = False
        Me.CmbCellNo.Location = New System.Drawing.Point(850, 30)
        Me.CmbCellNo.MaxLength = 10
        Me.CmbCellNo.Name = "CmbCellNo"
        Me.CmbCellNo.Size = New System.Drawing.Size(141, 31)
        Me.CmbCellNo.Sorted = True
        Me.CmbCellNo.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(846, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 19)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Cell &No:"
        '
        'CmbDistrict
        '
        Me.CmbDistrict.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbDistrict.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDistrict.DropDownHeight = 450
        Me.CmbDistrict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDistrict.DropDownWidth = 250
        Me.CmbDistrict.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDistrict.FormattingEnabled = True
        Me.CmbDistrict.IntegralHeight = False
        Me.CmbDistrict.ItemHeight = 23
        Me.CmbDistrict.Location = New System.Drawing.Point(668, 30)
        Me.CmbDistrict.MaxLength = 30
        Me.CmbDistrict.Name = "CmbDistrict"
        Me.CmbDistrict.Size = New System.Drawing.Size(181, 31)
        Me.CmbDistrict.Sorted = True
        Me.CmbDistrict.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(664, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 19)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "D&istrict:"
        '
        'CmbCity
        '
        Me.CmbCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCity.DropDownHeight = 450
        Me.CmbCity.DropDownWidth = 250
        Me.CmbCity.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCity.FormattingEnabled = True
        Me.CmbCity.IntegralHeight = False
        Me.CmbCity.Location = New System.Drawing.Point(486, 30)
        Me.CmbCity.MaxLength = 25
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Size = New System.Drawing.Size(181, 31)
        Me.CmbCity.Sorted = True
        Me.CmbCity.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(482, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 19)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "&City:"
        '
        'CmbNOK
        '
        Me.CmbNOK.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbNOK.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNOK.DropDownHeight = 450
        Me.CmbNOK.DropDownWidth = 250
        Me.CmbNOK.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbNOK.FormattingEnabled = True
        Me.CmbNOK.IntegralHeight = False
        Me.CmbNOK.Location = New System.Drawing.Point(254, 30)
        Me.CmbNOK.MaxLength = 35
        Me.CmbNOK.Name = "CmbNOK"
        Me.CmbNOK.Size = New System.Drawing.Size(231, 31)
        Me.CmbNOK.Sorted = True
        Me.CmbNOK.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(250, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 19)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "&Relative Name:"
        '
        'CmbPatientName
        '
        Me.CmbPatientName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbPatientName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientName.DropDownHeight = 450
        Me.CmbPatientName.DropDownWidth = 250
        Me.CmbPatientName.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPatientName.FormattingEnabled = True
        Me.CmbPatientName.IntegralHeight = False
        Me.CmbPatientName.Location = New System.Drawing.Point(5, 30)
        Me.CmbPatientName.MaxLength = 35
        Me.CmbPatientName.Name = "CmbPatientName"
        Me.CmbPatientName.Size = New System.Drawing.Size(248, 31)
        Me.CmbPatientName.Sorted = True
        Me.CmbPatientName.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 19)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "&Patient Name:"
        '
        'LblHint
        '
        Me.LblHint.AutoSize = True
        Me.LblHint.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHint.ForeColor = System.Drawing.Color.Red
        Me.LblHint.Location = New System.Drawing.Point(2, 13)
        Me.LblHint.Name = "LblHint"
        Me.LblHint.Size = New System.Drawing.Size(384, 15)
        Me.LblHint.TabIndex = 2
        Me.LblHint.Text = "Note: Double click on record for getting detail or right click on record"
        Me.LblHint.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMIGetPatientDetail, Me.CMITrackPatientLocation})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(194, 48)
        '
        'CMIGetPatientDetail
        '
        Me.CMIGetPatientDetail.Image = My.Resources.Resources.ShowGrid
        Me.CMIGetPatientDetail.Name = "CMIGetPatientDetail"
        Me.CMIGetPatientDetail.Size = New System.Drawing.Size(193, 22)
        Me.CMIGetPatientDetail.Text = "Get Patient Detail"
        '
        'CMITrackPatientLocation
        '
        Me.CMITrackPatientLocation.Image = My.Resources.Resources.Enquiry
        Me.CMITrackPatientLocation.Name = "CMITrackPatientLocation"
        Me.CMITrackPatientLocation.Size = New System.Drawing.Size(193, 22)
        Me.CMITrackPatientLocation.Text = "Track Patient Location"
        '
        'PatientTracking
        '
        Me.AcceptButton = Me.BtnGenerateReport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(1012, 656)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "PatientTracking"
        Me.Text = "Patient Tracking System"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PnlMRNoIPANo.ResumeLayout(False)
        Me.PnlMRNoIPANo.PerformLayout()
        Me.PnlRegFollowupDate.ResumeLayout(False)
        Me.PnlRegFollowupDate.PerformLayout()
        Me.PnlAdmissionDate.ResumeLayout(False)
        Me.PnlAdmissionDate.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GrpFilter.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnGenerateReport As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CmbPatientType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents PnlAdmissionDate As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RdbAdmittedPatient As System.Windows.Forms.RadioButton
    Friend WithEvents RdbAllPatient As System.Windows.Forms.RadioButton
    Friend WithEvents ChkAdmissionDateFilter As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbPatientName As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNOK As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbCellNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents GrpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents BtnTrackLocation As System.Windows.Forms.Button
    Friend WithEvents BtnDetail As System.Windows.Forms.Button
    Friend WithEvents RdbRegFollowupDateFilter As System.Windows.Forms.RadioButton
    Friend WithEvents PnlRegFollowupDate As System.Windows.Forms.Panel
    Friend WithEvents DTP4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DTP3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents RdbMRNo_IPANo As System.Windows.Forms.RadioButton
    Friend WithEvents PnlMRNoIPANo As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtMRNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtIPANo As System.Windows.Forms.TextBox
    Friend WithEvents LblHint As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMIGetPatientDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMITrackPatientLocation As System.Windows.Forms.ToolStripMenuItem
End Class
