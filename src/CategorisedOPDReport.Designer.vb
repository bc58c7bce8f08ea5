<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategorisedOPDReport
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSLblReportHead = New System.Windows.Forms.ToolStripLabel()
        Me.TSExit = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.RdbNo = New System.Windows.Forms.RadioButton()
        Me.RdbYes = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ChkAgeFilter = New System.Windows.Forms.CheckBox()
        Me.TxtAgeTo = New System.Windows.Forms.TextBox()
        Me.TxtAgefrom = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtCampCode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbPatientType = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbDistrict = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ColOPDCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNewMale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNewFemale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNewTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReviewMale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReviewFemale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReviewTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotalMale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotalFemale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotalTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPercentage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSLblReportHead, Me.TSExit, Me.ToolStripLabel2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(947, 70)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSLblReportHead
        '
        Me.TSLblReportHead.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSLblReportHead.Name = "TSLblReportHead"
        Me.TSLblReportHead.Size = New System.Drawing.Size(174, 67)
        Me.TSLblReportHead.Text = "Categorised OPD Report"
        '
        'TSExit
        '
        Me.TSExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSExit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSExit.Image = My.Resources.Resources.Close
        Me.TSExit.Name = "TSExit"
        Me.TSExit.Size = New System.Drawing.Size(50, 67)
        Me.TSExit.Text = "E&xit"
        Me.TSExit.ToolTipText = "Close Window"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(110, 67)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 1)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(947, 582)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(939, 573)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnSubmit)
        Me.GroupBox1.Controls.Add(Me.RdbNo)
        Me.GroupBox1.Controls.Add(Me.RdbYes)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ChkAgeFilter)
        Me.GroupBox1.Controls.Add(Me.TxtAgeTo)
        Me.GroupBox1.Controls.Add(Me.TxtAgefrom)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TxtCampCode)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.CmbPatientType)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.CmbDistrict)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CmbState)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DTP2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(119, 119)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(626, 355)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Apply filters ?"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(538, 228)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 18)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "(Year)"
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(396, 296)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(89, 31)
        Me.BtnClose.TabIndex = 12
        Me.BtnClose.Text = "&Close"
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close Report")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Location = New System.Drawing.Point(307, 296)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(89, 31)
        Me.BtnSubmit.TabIndex = 11
        Me.BtnSubmit.Text = "&Submit"
        Me.ToolTip1.SetToolTip(Me.BtnSubmit, "Generate Report")
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'RdbNo
        '
        Me.RdbNo.AutoSize = True
        Me.RdbNo.Location = New System.Drawing.Point(445, 258)
        Me.RdbNo.Name = "RdbNo"
        Me.RdbNo.Size = New System.Drawing.Size(45, 23)
        Me.RdbNo.TabIndex = 10
        Me.RdbNo.Text = "No"
        Me.RdbNo.UseVisualStyleBackColor = True
        '
        'RdbYes
        '
        Me.RdbYes.AutoSize = True
        Me.RdbYes.Checked = True
        Me.RdbYes.Location = New System.Drawing.Point(307, 258)
        Me.RdbYes.Name = "RdbYes"
        Me.RdbYes.Size = New System.Drawing.Size(49, 23)
        Me.RdbYes.TabIndex = 9
        Me.RdbYes.TabStop = True
        Me.RdbYes.Text = "Yes"
        Me.RdbYes.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(98, 260)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 19)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Last Year Comparison:"
        '
        'ChkAgeFilter
        '
        Me.ChkAgeFilter.AutoSize = True
        Me.ChkAgeFilter.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAgeFilter.Location = New System.Drawing.Point(102, 229)
        Me.ChkAgeFilter.Name = "ChkAgeFilter"
        Me.ChkAgeFilter.Size = New System.Drawing.Size(95, 23)
        Me.ChkAgeFilter.TabIndex = 6
        Me.ChkAgeFilter.Text = "Age filter:"
        Me.ChkAgeFilter.UseVisualStyleBackColor = True
        '
        'TxtAgeTo
        '
        Me.TxtAgeTo.Enabled = False
        Me.TxtAgeTo.Location = New System.Drawing.Point(445, 225)
        Me.TxtAgeTo.MaxLength = 3
        Me.TxtAgeTo.Name = "TxtAgeTo"
        Me.TxtAgeTo.Size = New System.Drawing.Size(90, 27)
        Me.TxtAgeTo.TabIndex = 8
        '
        'TxtAgefrom
        '
        Me.TxtAgefrom.Enabled = False
        Me.TxtAgefrom.Location = New System.Drawing.Point(307, 225)
        Me.TxtAgefrom.MaxLength = 3
        Me.TxtAgefrom.Name = "TxtAgefrom"
        Me.TxtAgefrom.Size = New System.Drawing.Size(89, 27)
        Me.TxtAgefrom.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(402, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 19)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "To:"
        '
        'TxtCampCode
        '
        Me.TxtCampCode.Enabled = False
        Me.TxtCampCode.Location = New System.Drawing.Point(307, 195)
        Me.TxtCampCode.MaxLength = 30
        Me.TxtCampCode.Name = "TxtCampCode"
        Me.TxtCampCode.Size = New System.Drawing.Size(228, 27)
        Me.TxtCampCode.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(98, 198)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 19)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Camp Code:"
        '
        'CmbPatientType
        '
        Me.CmbPatientType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Items.AddRange(New Object() {"--- ALL ---", "Base Hospital", "All Camp", "Single Camp"})
        Me.CmbPatientType.Location = New System.Drawing.Point(307, 166)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(228, 26)
        Me.CmbPatientType.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(98, 170)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 19)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Patient Type:"
        '
        'CmbDistrict
        '
        Me.CmbDistrict.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbDistrict.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDistrict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDistrict.Enabled = False
        Me.CmbDistrict.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDistrict.FormattingEnabled = True
        Me.CmbDistrict.Location = New System.Drawing.Point(307, 137)
        Me.CmbDistrict.Name = "CmbDistrict"
        Me.CmbDistrict.Size = New System.Drawing.Size(228, 26)
        Me.CmbDistrict.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(98, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 19)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "District:"
        '
        'CmbState
        '
        Me.CmbState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(307, 108)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(228, 26)
        Me.CmbState.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(98, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "State:"
        '
        'DTP2
        '
        Me.DTP2.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(307, 78)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(228, 27)
        Me.DTP2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(98, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "To:"
        '
        'DTP1
        '
        Me.DTP1.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(307, 48)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(228, 27)
        Me.DTP1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(98, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "OPD Date from:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(939, 573)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(649, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(212, 28)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Total OPD"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(440, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(209, 28)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Review OPD"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(231, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(209, 28)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "New OPD"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOPDCategory, Me.ColNewMale, Me.ColNewFemale, Me.ColNewTotal, Me.ColReviewMale, Me.ColReviewFemale, Me.ColReviewTotal, Me.ColTotalMale, Me.ColTotalFemale, Me.ColTotalTotal, Me.ColPercentage})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView1.Location = New System.Drawing.Point(8, 96)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(923, 428)
        Me.DataGridView1.TabIndex = 1
        Me.DataGridView1.TabStop = False
        '
        'ColOPDCategory
        '
        Me.ColOPDCategory.HeaderText = "OPD Category"
        Me.ColOPDCategory.Name = "ColOPDCategory"
        Me.ColOPDCategory.ReadOnly = True
        Me.ColOPDCategory.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColOPDCategory.Width = 220
        '
        'ColNewMale
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColNewMale.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColNewMale.HeaderText = "Male"
        Me.ColNewMale.Name = "ColNewMale"
        Me.ColNewMale.ReadOnly = True
        Me.ColNewMale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColNewMale.Width = 70
        '
        'ColNewFemale
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColNewFemale.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColNewFemale.HeaderText = "Female"
        Me.ColNewFemale.Name = "ColNewFemale"
        Me.ColNewFemale.ReadOnly = True
        Me.ColNewFemale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColNewFemale.Width = 70
        '
        'ColNewTotal
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColNewTotal.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColNewTotal.HeaderText = "Total"
        Me.ColNewTotal.Name = "ColNewTotal"
        Me.ColNewTotal.ReadOnly = True
        Me.ColNewTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColNewTotal.Width = 70
        '
        'ColReviewMale
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColReviewMale.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColReviewMale.HeaderText = "Male"
        Me.ColReviewMale.Name = "ColReviewMale"
        Me.ColReviewMale.ReadOnly = True
        Me.ColReviewMale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColReviewMale.Width = 70
        '
        'ColReviewFemale
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColReviewFemale.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColReviewFemale.HeaderText = "Female"
        Me.ColReviewFemale.Name = "ColReviewFemale"
        Me.ColReviewFemale.ReadOnly = True
        Me.ColReviewFemale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColReviewFemale.Width = 70
        '
        'ColReviewTotal
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColReviewTotal.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColReviewTotal.HeaderText = "Total"
        Me.ColReviewTotal.Name = "ColReviewTotal"
        Me.ColReviewTotal.ReadOnly = True
        Me.ColReviewTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColReviewTotal.Width = 70
        '
        'ColTotalMale
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColTotalMale.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColTotalMale.HeaderText = "Male"
        Me.ColTotalMale.Name = "ColTotalMale"
        Me.ColTotalMale.ReadOnly = True
        Me.ColTotalMale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColTotalMale.Width = 70
        '
        'ColTotalFemale
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColTotalFemale.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColTotalFemale.HeaderText = "Female"
        Me.ColTotalFemale.Name = "ColTotalFemale"
        Me.ColTotalFemale.ReadOnly = True
        Me.ColTotalFemale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColTotalFemale.Width = 70
        '
        'ColTotalTotal
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColTotalTotal.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColTotalTotal.HeaderText = "Total"
        Me.ColTotalTotal.Name = "ColTotalTotal"
        Me.ColTotalTotal.ReadOnly = True
        Me.ColTotalTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColTotalTotal.Width = 70
        '
        'ColPercentage
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColPercentage.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColPercentage.HeaderText = "%"
        Me.ColPercentage.Name = "ColPercentage"
        Me.ColPercentage.ReadOnly = True
        Me.ColPercentage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColPercentage.Width = 70
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox2.Controls.Add(Me.BtnExport)
        Me.GroupBox2.Controls.Add(Me.BtnBack)
        Me.GroupBox2.Controls.Add(Me.BtnExit)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 522)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(923, 43)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'BtnExport
        '
        Me.BtnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExport.BackgroundImage = My.Resources.Resources.Excel
        Me.BtnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExport.Location = New System.Drawing.Point(430, 11)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(30, 30)
        Me.BtnExport.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.BtnExport, "Export 2 Excel")
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnBack.BackgroundImage = My.Resources.Resources.Back
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBack.Location = New System.Drawing.Point(401, 11)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(30, 30)
        Me.BtnBack.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.BtnBack, "go Back")
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExit.BackgroundImage = My.Resources.Resources.Close
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.Location = New System.Drawing.Point(459, 11)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(30, 30)
        Me.BtnExit.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Close Report")
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'CategorisedOPDReport
        '
        Me.AcceptButton = Me.BtnSubmit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(947, 582)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "CategorisedOPDReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSLblReportHead As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSExit As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbPatientType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtCampCode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtAgeTo As System.Windows.Forms.TextBox
    Friend WithEvents TxtAgefrom As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ChkAgeFilter As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RdbNo As System.Windows.Forms.RadioButton
    Friend WithEvents RdbYes As System.Windows.Forms.RadioButton
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ColOPDCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNewMale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNewFemale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNewTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColReviewMale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColReviewFemale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColReviewTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTotalMale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTotalFemale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTotalTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPercentage As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
