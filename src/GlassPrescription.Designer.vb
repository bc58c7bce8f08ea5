<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GlassPrescription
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnDelivery = New System.Windows.Forms.Button()
        Me.BtnOrderBooking = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.BtnShowDetail = New System.Windows.Forms.Button()
        Me.TxtMRNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtInstruction = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GVPatientDetail = New System.Windows.Forms.DataGridView()
        Me.GpbRefraction = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CmbNLEV = New System.Windows.Forms.ComboBox()
        Me.CmbNLESph = New System.Windows.Forms.ComboBox()
        Me.CmbNREV = New System.Windows.Forms.ComboBox()
        Me.CmbNRESph = New System.Windows.Forms.ComboBox()
        Me.CmbDLEV = New System.Windows.Forms.ComboBox()
        Me.CmbLEAxis = New System.Windows.Forms.ComboBox()
        Me.CmbLECyl = New System.Windows.Forms.ComboBox()
        Me.CmbDLESph = New System.Windows.Forms.ComboBox()
        Me.CmbDREV = New System.Windows.Forms.ComboBox()
        Me.CmbREAxis = New System.Windows.Forms.ComboBox()
        Me.CmbRECyl = New System.Windows.Forms.ComboBox()
        Me.CmbDRESph = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblDetail = New System.Windows.Forms.Label()
        Me.GpbRefractionDetail = New System.Windows.Forms.GroupBox()
        Me.GVRefractionDetail = New System.Windows.Forms.DataGridView()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbTechnician = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GVPatientDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GpbRefraction.SuspendLayout()
        Me.GpbRefractionDetail.SuspendLayout()
        CType(Me.GVRefractionDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.BtnDelivery)
        Me.GroupBox1.Controls.Add(Me.BtnOrderBooking)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnClear)
        Me.GroupBox1.Controls.Add(Me.BtnSave)
        Me.GroupBox1.Controls.Add(Me.BtnEdit)
        Me.GroupBox1.Controls.Add(Me.BtnPrint)
        Me.GroupBox1.Controls.Add(Me.BtnShowDetail)
        Me.GroupBox1.Controls.Add(Me.TxtMRNo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, -4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(714, 42)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'BtnDelivery
        '
        Me.BtnDelivery.BackgroundImage = My.Resources.Resources.Admission
        Me.BtnDelivery.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnDelivery.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelivery.Location = New System.Drawing.Point(564, 9)
        Me.BtnDelivery.Name = "BtnDelivery"
        Me.BtnDelivery.Size = New System.Drawing.Size(32, 29)
        Me.BtnDelivery.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.BtnDelivery, "go for Delivery")
        Me.BtnDelivery.UseVisualStyleBackColor = True
        '
        'BtnOrderBooking
        '
        Me.BtnOrderBooking.BackgroundImage = My.Resources.Resources.order
        Me.BtnOrderBooking.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnOrderBooking.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrderBooking.Location = New System.Drawing.Point(533, 9)
        Me.BtnOrderBooking.Name = "BtnOrderBooking"
        Me.BtnOrderBooking.Size = New System.Drawing.Size(32, 29)
        Me.BtnOrderBooking.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.BtnOrderBooking, "go for Order Booking")
        Me.BtnOrderBooking.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(595, 9)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(32, 29)
        Me.BtnClose.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close Window")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        Me.BtnClear.BackgroundImage = My.Resources.Resources.clear
        Me.BtnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClear.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Location = New System.Drawing.Point(502, 9)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(32, 29)
        Me.BtnClear.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.BtnClear, "Clear Detail")
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.BackgroundImage = My.Resources.Resources.saveHS
        Me.BtnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSave.Enabled = False
        Me.BtnSave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(471, 9)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(32, 29)
        Me.BtnSave.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.BtnSave, "Save Glass Prescription")
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnEdit
        '
        Me.BtnEdit.BackgroundImage = My.Resources.Resources.Rename
        Me.BtnEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnEdit.Enabled = False
        Me.BtnEdit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEdit.Location = New System.Drawing.Point(440, 9)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(32, 29)
        Me.BtnEdit.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.BtnEdit, "Edit Glass Prescription")
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.BackgroundImage = My.Resources.Resources.Printer
        Me.BtnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPrint.Enabled = False
        Me.BtnPrint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.Location = New System.Drawing.Point(409, 9)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(32, 29)
        Me.BtnPrint.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.BtnPrint, "Print Glass Prescription")
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnShowDetail
        '
        Me.BtnShowDetail.BackgroundImage = My.Resources.Resources.preview
        Me.BtnShowDetail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnShowDetail.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShowDetail.Location = New System.Drawing.Point(378, 9)
        Me.BtnShowDetail.Name = "BtnShowDetail"
        Me.BtnShowDetail.Size = New System.Drawing.Size(32, 29)
        Me.BtnShowDetail.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.BtnShowDetail, "get Glass Prescription Detail")
        Me.BtnShowDetail.UseVisualStyleBackColor = True
        '
        'TxtMRNo
        '
        Me.TxtMRNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMRNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMRNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMRNo.Location = New System.Drawing.Point(222, 10)
        Me.TxtMRNo.MaxLength = 15
        Me.TxtMRNo.Name = "TxtMRNo"
        Me.TxtMRNo.Size = New System.Drawing.Size(156, 27)
        Me.TxtMRNo.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtMRNo, "Enter MR No.")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(80, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Enter MR No. here:"
        '
        'TxtInstruction
        '
        Me.TxtInstruction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInstruction.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtInstruction.Enabled = False
        Me.TxtInstruction.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInstruction.Location = New System.Drawing.Point(93, 161)
        Me.TxtInstruction.MaxLength = 30
        Me.TxtInstruction.Name = "TxtInstruction"
        Me.TxtInstruction.Size = New System.Drawing.Size(304, 27)
        Me.TxtInstruction.TabIndex = 86
        Me.ToolTip1.SetToolTip(Me.TxtInstruction, "Enter MR No.")
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox2.Controls.Add(Me.GVPatientDetail)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(714, 68)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'GVPatientDetail
        '
        Me.GVPatientDetail.AllowUserToAddRows = False
        Me.GVPatientDetail.AllowUserToDeleteRows = False
        Me.GVPatientDetail.BackgroundColor = System.Drawing.Color.White
        Me.GVPatientDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GVPatientDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GVPatientDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GVPatientDetail.DefaultCellStyle = DataGridViewCellStyle6
        Me.GVPatientDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GVPatientDetail.Location = New System.Drawing.Point(3, 16)
        Me.GVPatientDetail.Name = "GVPatientDetail"
        Me.GVPatientDetail.ReadOnly = True
        Me.GVPatientDetail.RowHeadersVisible = False
        Me.GVPatientDetail.RowTemplate.Height = 24
        Me.GVPatientDetail.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GVPatientDetail.Size = New System.Drawing.Size(708, 49)
        Me.GVPatientDetail.TabIndex = 0
        Me.GVPatientDetail.TabStop = False
        '
        'GpbRefraction
        '
        Me.GpbRefraction.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GpbRefraction.Controls.Add(Me.CmbTechnician)
        Me.GpbRefraction.Controls.Add(Me.TxtInstruction)
        Me.GpbRefraction.Controls.Add(Me.Label15)
        Me.GpbRefraction.Controls.Add(Me.CmbNLEV)
        Me.GpbRefraction.Controls.Add(Me.CmbNLESph)
        Me.GpbRefraction.Controls.Add(Me.CmbNREV)
        Me.GpbRefraction.Controls.Add(Me.CmbNRESph)
        Me.GpbRefraction.Controls.Add(Me.CmbDLEV)
        Me.GpbRefraction.Controls.Add(Me.CmbLEAxis)
        Me.GpbRefraction.Controls.Add(Me.CmbLECyl)
        Me.GpbRefraction.Controls.Add(Me.CmbDLESph)
        Me.GpbRefraction.Controls.Add(Me.CmbDREV)
        Me.GpbRefraction.Controls.Add(Me.CmbREAxis)
        Me.GpbRefraction.Controls.Add(Me.CmbRECyl)
        Me.GpbRefraction.Controls.Add(Me.CmbDRESph)
        Me.GpbRefraction.Controls.Add(Me.Label10)
        Me.GpbRefraction.Controls.Add(Me.Label11)
        Me.GpbRefraction.Controls.Add(Me.Label12)
        Me.GpbRefraction.Controls.Add(Me.Label13)
        Me.GpbRefraction.Controls.Add(Me.Label14)
        Me.GpbRefraction.Controls.Add(Me.Label9)
        Me.GpbRefraction.Controls.Add(Me.Label8)
        Me.GpbRefraction.Controls.Add(Me.Label7)
        Me.GpbRefraction.Controls.Add(Me.Label6)
        Me.GpbRefraction.Controls.Add(Me.Label5)
        Me.GpbRefraction.Controls.Add(Me.Label4)
        Me.GpbRefraction.Controls.Add(Me.Label3)
        Me.GpbRefraction.Controls.Add(Me.LblDetail)
        Me.GpbRefraction.Controls.Add(Me.Label1)
        Me.GpbRefraction.Location = New System.Drawing.Point(12, 95)
        Me.GpbRefraction.Name = "GpbRefraction"
        Me.GpbRefraction.Size = New System.Drawing.Size(714, 192)
        Me.GpbRefraction.TabIndex = 4
        Me.GpbRefraction.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 163)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 19)
        Me.Label15.TabIndex = 85
        Me.Label15.Text = "Instruction:"
        '
        'CmbNLEV
        '
        Me.CmbNLEV.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNLEV.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNLEV.Enabled = False
        Me.CmbNLEV.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbNLEV.FormattingEnabled = True
        Me.CmbNLEV.Location = New System.Drawing.Point(625, 133)
        Me.CmbNLEV.Name = "CmbNLEV"
        Me.CmbNLEV.Size = New System.Drawing.Size(76, 27)
        Me.CmbNLEV.TabIndex = 84
        '
        'CmbNLESph
        '
        Me.CmbNLESph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNLESph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNLESph.Enabled = False
        Me.CmbNLESph.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbNLESph.FormattingEnabled = True
        Me.CmbNLESph.Location = New System.Drawing.Point(398, 133)
        Me.CmbNLESph.Name = "CmbNLESph"
        Me.CmbNLESph.Size = New System.Drawing.Size(76, 27)
        Me.CmbNLESph.TabIndex = 83
        '
        'CmbNREV
        '
        Me.CmbNREV.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNREV.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNREV.Enabled = False
        Me.CmbNREV.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbNREV.FormattingEnabled = True
        Me.CmbNREV.Location = New System.Drawing.Point(322, 133)
        Me.CmbNREV.Name = "CmbNREV"
        Me.CmbNREV.Size = New System.Drawing.Size(75, 27)
        Me.CmbNREV.TabIndex = 82
        '
        'CmbNRESph
        '
        Me.CmbNRESph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbNRESph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbNRESph.Enabled = False
        Me.CmbNRESph.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbNRESph.FormattingEnabled = True
        Me.CmbNRESph.Location = New System.Drawing.Point(93, 133)
        Me.CmbNRESph.Name = "CmbNRESph"
        Me.CmbNRESph.Size = New System.Drawing.Size(76, 27)
        Me.CmbNRESph.TabIndex = 81
        '
        'CmbDLEV
        '
        Me.CmbDLEV.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDLEV.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDLEV.Enabled = False
        Me.CmbDLEV.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDLEV.FormattingEnabled = True
        Me.CmbDLEV.Location = New System.Drawing.Point(625, 105)
        Me.CmbDLEV.Name = "CmbDLEV"
        Me.CmbDLEV.Size = New System.Drawing.Size(76, 27)
        Me.CmbDLEV.TabIndex = 80
        '
        'CmbLEAxis
        '
        Me.CmbLEAxis.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbLEAxis.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLEAxis.Enabled = False
        Me.CmbLEAxis.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLEAxis.FormattingEnabled = True
        Me.CmbLEAxis.Location = New System.Drawing.Point(550, 105)
        Me.CmbLEAxis.Name = "CmbLEAxis"
        Me.CmbLEAxis.Size = New System.Drawing.Size(74, 27)
        Me.CmbLEAxis.TabIndex = 79
        '
        'CmbLECyl
        '
        Me.CmbLECyl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbLECyl.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbLECyl.Enabled = False
        Me.CmbLECyl.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbLECyl.FormattingEnabled = True
        Me.CmbLECyl.Location = New System.Drawing.Point(475, 105)
        Me.CmbLECyl.Name = "CmbLECyl"
        Me.CmbLECyl.Size = New System.Drawing.Size(74, 27)
        Me.CmbLECyl.TabIndex = 78
        '
        'CmbDLESph
        '
        Me.CmbDLESph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDLESph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDLESph.Enabled = False
        Me.CmbDLESph.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDLESph.FormattingEnabled = True
        Me.CmbDLESph.Location = New System.Drawing.Point(398, 105)
        Me.CmbDLESph.Name = "CmbDLESph"
        Me.CmbDLESph.Size = New System.Drawing.Size(76, 27)
        Me.CmbDLESph.TabIndex = 77
        '
        'CmbDREV
        '
        Me.CmbDREV.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDREV.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDREV.Enabled = False
        Me.CmbDREV.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDREV.FormattingEnabled = True
        Me.CmbDREV.Location = New System.Drawing.Point(322, 105)
        Me.CmbDREV.Name = "CmbDREV"
        Me.CmbDREV.Size = New System.Drawing.Size(75, 27)
        Me.CmbDREV.TabIndex = 76
        '
        'CmbREAxis
        '
        Me.CmbREAxis.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbREAxis.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbREAxis.Enabled = False
        Me.CmbREAxis.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbREAxis.FormattingEnabled = True
        Me.CmbREAxis.Location = New System.Drawing.Point(247, 105)
        Me.CmbREAxis.Name = "CmbREAxis"
        Me.CmbREAxis.Size = New System.Drawing.Size(74, 27)
        Me.CmbREAxis.TabIndex = 75
        '
        'CmbRECyl
        '
        Me.CmbRECyl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbRECyl.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRECyl.Enabled = False
        Me.CmbRECyl.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRECyl.FormattingEnabled = True
        Me.CmbRECyl.Location = New System.Drawing.Point(170, 105)
        Me.CmbRECyl.Name = "CmbRECyl"
        Me.CmbRECyl.Size = New System.Drawing.Size(76, 27)
        Me.CmbRECyl.TabIndex = 74
        '
        'CmbDRESph
        '
        Me.CmbDRESph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbDRESph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDRESph.Enabled = False
        Me.CmbDRESph.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDRESph.FormattingEnabled = True
        Me.CmbDRESph.Location = New System.Drawing.Point(93, 105)
        Me.CmbDRESph.Name = "CmbDRESph"
        Me.CmbDRESph.Size = New System.Drawing.Size(76, 27)
        Me.CmbDRESph.TabIndex = 73
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(626, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 31)
        Me.Label10.TabIndex = 72
        Me.Label10.Text = "Vision"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(550, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 31)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "Axis"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Green
        Me.Label12.Location = New System.Drawing.Point(474, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 31)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "Cyl"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label13.BackColor = System.Drawing.Color.LightGray
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Green
        Me.Label13.Location = New System.Drawing.Point(398, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 31)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "Sph"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label14.BackColor = System.Drawing.Color.LightGray
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(398, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(303, 31)
        Me.Label14.TabIndex = 68
        Me.Label14.Text = "Left Eye"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.BackColor = System.Drawing.Color.LightGray
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(322, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 31)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "Vision"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(246, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 31)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "Axis"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(170, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 31)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Cyl"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(94, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 31)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "Sph"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(9, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 27)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Near:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(9, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 28)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Distance:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(94, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(303, 31)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Right Eye"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDetail
        '
        Me.LblDetail.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetail.Location = New System.Drawing.Point(7, 12)
        Me.LblDetail.Name = "LblDetail"
        Me.LblDetail.Size = New System.Drawing.Size(702, 19)
        Me.LblDetail.TabIndex = 60
        '
        'GpbRefractionDetail
        '
        Me.GpbRefractionDetail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GpbRefractionDetail.Controls.Add(Me.GVRefractionDetail)
        Me.GpbRefractionDetail.Location = New System.Drawing.Point(12, 282)
        Me.GpbRefractionDetail.Name = "GpbRefractionDetail"
        Me.GpbRefractionDetail.Size = New System.Drawing.Size(714, 151)
        Me.GpbRefractionDetail.TabIndex = 5
        Me.GpbRefractionDetail.TabStop = False
        '
        'GVRefractionDetail
        '
        Me.GVRefractionDetail.AllowUserToAddRows = False
        Me.GVRefractionDetail.AllowUserToDeleteRows = False
        Me.GVRefractionDetail.AllowUserToResizeColumns = False
        Me.GVRefractionDetail.AllowUserToResizeRows = False
        Me.GVRefractionDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GVRefractionDetail.BackgroundColor = System.Drawing.Color.White
        Me.GVRefractionDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GVRefractionDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GVRefractionDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GVRefractionDetail.DefaultCellStyle = DataGridViewCellStyle8
        Me.GVRefractionDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GVRefractionDetail.Location = New System.Drawing.Point(3, 16)
        Me.GVRefractionDetail.Name = "GVRefractionDetail"
        Me.GVRefractionDetail.ReadOnly = True
        Me.GVRefractionDetail.RowHeadersVisible = False
        Me.GVRefractionDetail.Size = New System.Drawing.Size(708, 132)
        Me.GVRefractionDetail.TabIndex = 0
        Me.GVRefractionDetail.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 428)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(714, 28)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Blue
        Me.Label19.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(446, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 10)
        Me.Label19.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(459, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 15)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Printed"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(105, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(236, 15)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Color Code for Printed Glass Prescription:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(350, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 10)
        Me.Label17.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(366, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 15)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Non Printed"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(395, 163)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 19)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "Technician"
        '
        'CmbTechnician
        '
        Me.CmbTechnician.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTechnician.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTechnician.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTechnician.Enabled = False
        Me.CmbTechnician.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTechnician.FormattingEnabled = True
        Me.CmbTechnician.Location = New System.Drawing.Point(478, 161)
        Me.CmbTechnician.Name = "CmbTechnician"
        Me.CmbTechnician.Size = New System.Drawing.Size(223, 27)
        Me.CmbTechnician.TabIndex = 88
        '
        'GlassPrescription
        '
        Me.AcceptButton = Me.BtnShowDetail
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(744, 461)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GpbRefraction)
        Me.Controls.Add(Me.GpbRefractionDetail)
        Me.Controls.Add(Me.GroupBox5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "GlassPrescription"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Glass Prescription Detail"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GVPatientDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GpbRefraction.ResumeLayout(False)
        Me.GpbRefraction.PerformLayout()
        Me.GpbRefractionDetail.ResumeLayout(False)
        CType(Me.GVRefractionDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtMRNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnShowDetail As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GVPatientDetail As System.Windows.Forms.DataGridView
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents GpbRefraction As System.Windows.Forms.GroupBox
    Friend WithEvents TxtInstruction As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CmbNLEV As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNLESph As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNREV As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNRESph As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDLEV As System.Windows.Forms.ComboBox
    Friend WithEvents CmbLEAxis As System.Windows.Forms.ComboBox
    Friend WithEvents CmbLECyl As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDLESph As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDREV As System.Windows.Forms.ComboBox
    Friend WithEvents CmbREAxis As System.Windows.Forms.ComboBox
    Friend WithEvents CmbRECyl As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDRESph As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblDetail As System.Windows.Forms.Label
    Friend WithEvents GpbRefractionDetail As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GVRefractionDetail As System.Windows.Forms.DataGridView
    Friend WithEvents BtnDelivery As System.Windows.Forms.Button
    Friend WithEvents BtnOrderBooking As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbTechnician As System.Windows.Forms.ComboBox
End Class
