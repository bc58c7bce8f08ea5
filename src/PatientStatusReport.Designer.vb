<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PatientStatusReport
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PatientStatusReport))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmbPatientType = New System.Windows.Forms.ComboBox
        Me.DTPTimefrom = New System.Windows.Forms.DateTimePicker
        Me.ChkTimefilter = New System.Windows.Forms.CheckBox
        Me.BtnPrintPreview = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.CmbSurgery = New System.Windows.Forms.ComboBox
        Me.BtnExport = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnGenerateReport = New System.Windows.Forms.Button
        Me.CmbAdmissionType = New System.Windows.Forms.ComboBox
        Me.DTP2 = New System.Windows.Forms.DateTimePicker
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DTPTimeTo = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.CmbRoomType = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbRoomNo = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RdbAdmittedPatient = New System.Windows.Forms.RadioButton
        Me.RdbAllPatient = New System.Windows.Forms.RadioButton
        Me.ChkAdmType = New System.Windows.Forms.CheckBox
        Me.CmbPatientStatus = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ChkDisStatus = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LblMessage = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmbPatientType)
        Me.GroupBox1.Controls.Add(Me.DTPTimefrom)
        Me.GroupBox1.Controls.Add(Me.BtnPrintPreview)
        Me.GroupBox1.Controls.Add(Me.BtnPrint)
        Me.GroupBox1.Controls.Add(Me.CmbSurgery)
        Me.GroupBox1.Controls.Add(Me.BtnExport)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnGenerateReport)
        Me.GroupBox1.Controls.Add(Me.CmbAdmissionType)
        Me.GroupBox1.Controls.Add(Me.DTP2)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.DTPTimeTo)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.CmbRoomType)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.CmbRoomNo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RdbAdmittedPatient)
        Me.GroupBox1.Controls.Add(Me.RdbAllPatient)
        Me.GroupBox1.Controls.Add(Me.ChkAdmType)
        Me.GroupBox1.Controls.Add(Me.CmbPatientStatus)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ChkDisStatus)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ChkTimefilter)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, -8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(988, 99)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'CmbPatientType
        '
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Location = New System.Drawing.Point(639, 13)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(157, 26)
        Me.CmbPatientType.TabIndex = 11
        '
        'DTPTimefrom
        '
        Me.DTPTimefrom.Enabled = False
        Me.DTPTimefrom.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DTPTimefrom.Location = New System.Drawing.Point(260, 67)
        Me.DTPTimefrom.Name = "DTPTimefrom"
        Me.DTPTimefrom.ShowUpDown = True
        Me.DTPTimefrom.Size = New System.Drawing.Size(108, 26)
        Me.DTPTimefrom.TabIndex = 15
        '
        'ChkTimefilter
        '
        Me.ChkTimefilter.AutoSize = True
        Me.ChkTimefilter.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTimefilter.Location = New System.Drawing.Point(60, 69)
        Me.ChkTimefilter.Name = "ChkTimefilter"
        Me.ChkTimefilter.Size = New System.Drawing.Size(134, 22)
        Me.ChkTimefilter.TabIndex = 14
        Me.ChkTimefilter.Text = "Apply Time filter:"
        Me.ChkTimefilter.UseVisualStyleBackColor = True
        '
        'BtnPrintPreview
        '
        Me.BtnPrintPreview.BackgroundImage = My.Resources.Resources.print_preview
        Me.BtnPrintPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPrintPreview.Location = New System.Drawing.Point(887, 62)
        Me.BtnPrintPreview.Name = "BtnPrintPreview"
        Me.BtnPrintPreview.Size = New System.Drawing.Size(34, 29)
        Me.BtnPrintPreview.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.BtnPrintPreview, "Report Preview")
        Me.BtnPrintPreview.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.BackgroundImage = My.Resources.Resources.Printer
        Me.BtnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPrint.Location = New System.Drawing.Point(854, 62)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(34, 29)
        Me.BtnPrint.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.BtnPrint, "Print Report")
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'CmbSurgery
        '
        Me.CmbSurgery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSurgery.FormattingEnabled = True
        Me.CmbSurgery.Items.AddRange(New Object() {"--All--", "CAT", "IOL", "PHACO"})
        Me.CmbSurgery.Location = New System.Drawing.Point(260, 40)
        Me.CmbSurgery.Name = "CmbSurgery"
        Me.CmbSurgery.Size = New System.Drawing.Size(108, 26)
        Me.CmbSurgery.TabIndex = 8
        '
        'BtnExport
        '
        Me.BtnExport.BackgroundImage = My.Resources.Resources.Excel
        Me.BtnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnExport.Location = New System.Drawing.Point(920, 62)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(34, 29)
        Me.BtnExport.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.BtnExport, "Export to Excel")
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(953, 62)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(34, 29)
        Me.BtnClose.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnGenerateReport
        '
        Me.BtnGenerateReport.BackgroundImage = My.Resources.Resources.preview
        Me.BtnGenerateReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnGenerateReport.Location = New System.Drawing.Point(821, 62)
        Me.BtnGenerateReport.Name = "BtnGenerateReport"
        Me.BtnGenerateReport.Size = New System.Drawing.Size(34, 29)
        Me.BtnGenerateReport.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.BtnGenerateReport, "Generate Report")
        Me.BtnGenerateReport.UseVisualStyleBackColor = True
        '
        'CmbAdmissionType
        '
        Me.CmbAdmissionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAdmissionType.FormattingEnabled = True
        Me.CmbAdmissionType.Location = New System.Drawing.Point(260, 13)
        Me.CmbAdmissionType.Name = "CmbAdmissionType"
        Me.CmbAdmissionType.Size = New System.Drawing.Size(108, 26)
        Me.CmbAdmissionType.TabIndex = 7
        '
        'DTP2
        '
        Me.DTP2.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(79, 40)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(105, 26)
        Me.DTP2.TabIndex = 5
        '
        'DTP1
        '
        Me.DTP1.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(79, 13)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(105, 26)
        Me.DTP1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(54, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 19)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "To:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Adm. Date:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(183, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 19)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Time from:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(182, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 19)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Adm. Type:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(201, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 19)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Surgery:"
        '
        'DTPTimeTo
        '
        Me.DTPTimeTo.Enabled = False
        Me.DTPTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DTPTimeTo.Location = New System.Drawing.Point(446, 67)
        Me.DTPTimeTo.Name = "DTPTimeTo"
        Me.DTPTimeTo.ShowUpDown = True
        Me.DTPTimeTo.Size = New System.Drawing.Size(124, 26)
        Me.DTPTimeTo.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(386, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 19)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Time To:"
        '
        'CmbRoomType
        '
        Me.CmbRoomType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRoomType.FormattingEnabled = True
        Me.CmbRoomType.Location = New System.Drawing.Point(446, 13)
        Me.CmbRoomType.Name = "CmbRoomType"
        Me.CmbRoomType.Size = New System.Drawing.Size(124, 26)
        Me.CmbRoomType.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(366, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 19)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Room Type:"
        '
        'CmbRoomNo
        '
        Me.CmbRoomNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRoomNo.Enabled = False
        Me.CmbRoomNo.FormattingEnabled = True
        Me.CmbRoomNo.Location = New System.Drawing.Point(446, 40)
        Me.CmbRoomNo.Name = "CmbRoomNo"
        Me.CmbRoomNo.Size = New System.Drawing.Size(124, 26)
        Me.CmbRoomNo.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(374, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 19)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Room No.:"
        '
        'RdbAdmittedPatient
        '
        Me.RdbAdmittedPatient.AutoSize = True
        Me.RdbAdmittedPatient.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbAdmittedPatient.Location = New System.Drawing.Point(716, 44)
        Me.RdbAdmittedPatient.Name = "RdbAdmittedPatient"
        Me.RdbAdmittedPatient.Size = New System.Drawing.Size(80, 22)
        Me.RdbAdmittedPatient.TabIndex = 13
        Me.RdbAdmittedPatient.Text = "Adm Pt's"
        Me.RdbAdmittedPatient.UseVisualStyleBackColor = True
        '
        'RdbAllPatient
        '
        Me.RdbAllPatient.AutoSize = True
        Me.RdbAllPatient.Checked = True
        Me.RdbAllPatient.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbAllPatient.Location = New System.Drawing.Point(639, 44)
        Me.RdbAllPatient.Name = "RdbAllPatient"
        Me.RdbAllPatient.Size = New System.Drawing.Size(68, 22)
        Me.RdbAllPatient.TabIndex = 12
        Me.RdbAllPatient.TabStop = True
        Me.RdbAllPatient.Text = "All Pt's"
        Me.RdbAllPatient.UseVisualStyleBackColor = True
        '
        'ChkAdmType
        '
        Me.ChkAdmType.AutoSize = True
        Me.ChkAdmType.Checked = True
        Me.ChkAdmType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAdmType.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAdmType.Location = New System.Drawing.Point(639, 71)
        Me.ChkAdmType.Name = "ChkAdmType"
        Me.ChkAdmType.Size = New System.Drawing.Size(77, 19)
        Me.ChkAdmType.TabIndex = 17
        Me.ChkAdmType.Text = "Adm Type"
        Me.ChkAdmType.UseVisualStyleBackColor = True
        '
        'CmbPatientStatus
        '
        Me.CmbPatientStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientStatus.FormattingEnabled = True
        Me.CmbPatientStatus.Location = New System.Drawing.Point(869, 13)
        Me.CmbPatientStatus.Name = "CmbPatientStatus"
        Me.CmbPatientStatus.Size = New System.Drawing.Size(116, 26)
        Me.CmbPatientStatus.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(570, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 19)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Pt's Type:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(570, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 19)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Rpt Type:"
        '
        'ChkDisStatus
        '
        Me.ChkDisStatus.AutoSize = True
        Me.ChkDisStatus.Checked = True
        Me.ChkDisStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDisStatus.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDisStatus.Location = New System.Drawing.Point(717, 71)
        Me.ChkDisStatus.Name = "ChkDisStatus"
        Me.ChkDisStatus.Size = New System.Drawing.Size(81, 19)
        Me.ChkDisStatus.TabIndex = 18
        Me.ChkDisStatus.Text = "Dis Status"
        Me.ChkDisStatus.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(792, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 19)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Pt's Status:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 83)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(988, 530)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 22)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(982, 505)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.LblMessage)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 607)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(988, 43)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'LblMessage
        '
        Me.LblMessage.AutoSize = True
        Me.LblMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.Blue
        Me.LblMessage.Location = New System.Drawing.Point(362, 13)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(161, 19)
        Me.LblMessage.TabIndex = 3
        Me.LblMessage.Text = "Total no. of records is 0"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PatientStatusReport
        '
        Me.AcceptButton = Me.BtnGenerateReport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(1012, 656)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "PatientStatusReport"
        Me.Text = "Patient Status Report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbAdmissionType As System.Windows.Forms.ComboBox
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnGenerateReport As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CmbPatientStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents CmbSurgery As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnPrintPreview As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ChkDisStatus As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAdmType As System.Windows.Forms.CheckBox
    Friend WithEvents CmbRoomNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbRoomType As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RdbAdmittedPatient As System.Windows.Forms.RadioButton
    Friend WithEvents RdbAllPatient As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ChkTimefilter As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DTPTimefrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbPatientType As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
