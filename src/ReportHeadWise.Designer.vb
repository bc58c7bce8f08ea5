<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportHeadWise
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkIDNo = New System.Windows.Forms.CheckBox()
        Me.ChkRemark = New System.Windows.Forms.CheckBox()
        Me.ChkEmail1 = New System.Windows.Forms.CheckBox()
        Me.ChkMob1 = New System.Windows.Forms.CheckBox()
        Me.ChkPincode = New System.Windows.Forms.CheckBox()
        Me.ChkCountry = New System.Windows.Forms.CheckBox()
        Me.ChkState = New System.Windows.Forms.CheckBox()
        Me.ChkDistrict = New System.Windows.Forms.CheckBox()
        Me.ChkAddress3 = New System.Windows.Forms.CheckBox()
        Me.ChkAddress2 = New System.Windows.Forms.CheckBox()
        Me.ChkAddress1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CmbDonatefor = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_Report = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbDonationHead = New System.Windows.Forms.ComboBox()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LblTotalAmount = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotalDonator = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkIDNo)
        Me.GroupBox1.Controls.Add(Me.ChkRemark)
        Me.GroupBox1.Controls.Add(Me.ChkEmail1)
        Me.GroupBox1.Controls.Add(Me.ChkMob1)
        Me.GroupBox1.Controls.Add(Me.ChkPincode)
        Me.GroupBox1.Controls.Add(Me.ChkCountry)
        Me.GroupBox1.Controls.Add(Me.ChkState)
        Me.GroupBox1.Controls.Add(Me.ChkDistrict)
        Me.GroupBox1.Controls.Add(Me.ChkAddress3)
        Me.GroupBox1.Controls.Add(Me.ChkAddress2)
        Me.GroupBox1.Controls.Add(Me.ChkAddress1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.CmbDonatefor)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Btn_Report)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CmbDonationHead)
        Me.GroupBox1.Controls.Add(Me.DTP2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(997, 52)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ChkIDNo
        '
        Me.ChkIDNo.AutoSize = True
        Me.ChkIDNo.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIDNo.Location = New System.Drawing.Point(733, 33)
        Me.ChkIDNo.Name = "ChkIDNo"
        Me.ChkIDNo.Size = New System.Drawing.Size(67, 20)
        Me.ChkIDNo.TabIndex = 18
        Me.ChkIDNo.Text = "ID No"
        Me.ChkIDNo.UseVisualStyleBackColor = True
        '
        'ChkRemark
        '
        Me.ChkRemark.AutoSize = True
        Me.ChkRemark.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemark.Location = New System.Drawing.Point(666, 34)
        Me.ChkRemark.Name = "ChkRemark"
        Me.ChkRemark.Size = New System.Drawing.Size(75, 20)
        Me.ChkRemark.TabIndex = 17
        Me.ChkRemark.Text = "Remark"
        Me.ChkRemark.UseVisualStyleBackColor = True
        '
        'ChkEmail1
        '
        Me.ChkEmail1.AutoSize = True
        Me.ChkEmail1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEmail1.Location = New System.Drawing.Point(600, 34)
        Me.ChkEmail1.Name = "ChkEmail1"
        Me.ChkEmail1.Size = New System.Drawing.Size(75, 20)
        Me.ChkEmail1.TabIndex = 16
        Me.ChkEmail1.Text = "Email1"
        Me.ChkEmail1.UseVisualStyleBackColor = True
        '
        'ChkMob1
        '
        Me.ChkMob1.AutoSize = True
        Me.ChkMob1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMob1.Location = New System.Drawing.Point(534, 34)
        Me.ChkMob1.Name = "ChkMob1"
        Me.ChkMob1.Size = New System.Drawing.Size(75, 20)
        Me.ChkMob1.TabIndex = 15
        Me.ChkMob1.Text = "MobNo1"
        Me.ChkMob1.UseVisualStyleBackColor = True
        '
        'ChkPincode
        '
        Me.ChkPincode.AutoSize = True
        Me.ChkPincode.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPincode.Location = New System.Drawing.Point(460, 34)
        Me.ChkPincode.Name = "ChkPincode"
        Me.ChkPincode.Size = New System.Drawing.Size(83, 20)
        Me.ChkPincode.TabIndex = 14
        Me.ChkPincode.Text = "Pincode"
        Me.ChkPincode.UseVisualStyleBackColor = True
        '
        'ChkCountry
        '
        Me.ChkCountry.AutoSize = True
        Me.ChkCountry.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCountry.Location = New System.Drawing.Point(386, 34)
        Me.ChkCountry.Name = "ChkCountry"
        Me.ChkCountry.Size = New System.Drawing.Size(83, 20)
        Me.ChkCountry.TabIndex = 13
        Me.ChkCountry.Text = "Country"
        Me.ChkCountry.UseVisualStyleBackColor = True
        '
        'ChkState
        '
        Me.ChkState.AutoSize = True
        Me.ChkState.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkState.Location = New System.Drawing.Point(328, 34)
        Me.ChkState.Name = "ChkState"
        Me.ChkState.Size = New System.Drawing.Size(67, 20)
        Me.ChkState.TabIndex = 12
        Me.ChkState.Text = "State"
        Me.ChkState.UseVisualStyleBackColor = True
        '
        'ChkDistrict
        '
        Me.ChkDistrict.AutoSize = True
        Me.ChkDistrict.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDistrict.Location = New System.Drawing.Point(247, 34)
        Me.ChkDistrict.Name = "ChkDistrict"
        Me.ChkDistrict.Size = New System.Drawing.Size(91, 20)
        Me.ChkDistrict.TabIndex = 11
        Me.ChkDistrict.Text = "District"
        Me.ChkDistrict.UseVisualStyleBackColor = True
        '
        'ChkAddress3
        '
        Me.ChkAddress3.AutoSize = True
        Me.ChkAddress3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddress3.Location = New System.Drawing.Point(165, 34)
        Me.ChkAddress3.Name = "ChkAddress3"
        Me.ChkAddress3.Size = New System.Drawing.Size(91, 20)
        Me.ChkAddress3.TabIndex = 10
        Me.ChkAddress3.Text = "Address3"
        Me.ChkAddress3.UseVisualStyleBackColor = True
        '
        'ChkAddress2
        '
        Me.ChkAddress2.AutoSize = True
        Me.ChkAddress2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddress2.Location = New System.Drawing.Point(83, 34)
        Me.ChkAddress2.Name = "ChkAddress2"
        Me.ChkAddress2.Size = New System.Drawing.Size(91, 20)
        Me.ChkAddress2.TabIndex = 9
        Me.ChkAddress2.Text = "Address2"
        Me.ChkAddress2.UseVisualStyleBackColor = True
        '
        'ChkAddress1
        '
        Me.ChkAddress1.AutoSize = True
        Me.ChkAddress1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAddress1.Location = New System.Drawing.Point(1, 34)
        Me.ChkAddress1.Name = "ChkAddress1"
        Me.ChkAddress1.Size = New System.Drawing.Size(91, 20)
        Me.ChkAddress1.TabIndex = 8
        Me.ChkAddress1.Text = "Address1"
        Me.ChkAddress1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = My.Resources.Resources.Excel
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(859, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 30)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Export"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CmbDonatefor
        '
        Me.CmbDonatefor.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDonatefor.FormattingEnabled = True
        Me.CmbDonatefor.Location = New System.Drawing.Point(612, 10)
        Me.CmbDonatefor.Name = "CmbDonatefor"
        Me.CmbDonatefor.Size = New System.Drawing.Size(173, 22)
        Me.CmbDonatefor.Sorted = True
        Me.CmbDonatefor.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(509, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 24)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Donate For:"
        '
        'Btn_Report
        '
        Me.Btn_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Report.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Report.ForeColor = System.Drawing.Color.Black
        Me.Btn_Report.Location = New System.Drawing.Point(785, 8)
        Me.Btn_Report.Name = "Btn_Report"
        Me.Btn_Report.Size = New System.Drawing.Size(75, 30)
        Me.Btn_Report.TabIndex = 4
        Me.Btn_Report.Text = "Report"
        Me.Btn_Report.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(283, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Head:"
        '
        'CmbDonationHead
        '
        Me.CmbDonationHead.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDonationHead.FormattingEnabled = True
        Me.CmbDonationHead.Location = New System.Drawing.Point(344, 10)
        Me.CmbDonationHead.Name = "CmbDonationHead"
        Me.CmbDonationHead.Size = New System.Drawing.Size(165, 22)
        Me.CmbDonationHead.Sorted = True
        Me.CmbDonationHead.TabIndex = 2
        '
        'DTP2
        '
        Me.DTP2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(171, 9)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(112, 22)
        Me.DTP2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(145, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "To"
        '
        'DTP1
        '
        Me.DTP1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(38, 9)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(107, 22)
        Me.DTP1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Date"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(997, 559)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 16)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.Size = New System.Drawing.Size(991, 540)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.LblTotalAmount)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.lblTotalDonator)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Location = New System.Drawing.Point(0, 611)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(997, 39)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Image = My.Resources.Resources.print2
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.Location = New System.Drawing.Point(688, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(83, 30)
        Me.Button5.TabIndex = 8
        Me.Button5.TabStop = False
        Me.Button5.Text = "Print"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Image = My.Resources.Resources.preview
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.Location = New System.Drawing.Point(586, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(103, 30)
        Me.Button4.TabIndex = 7
        Me.Button4.TabStop = False
        Me.Button4.Text = "Preview"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(480, 9)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(107, 30)
        Me.Button3.TabIndex = 6
        Me.Button3.TabStop = False
        Me.Button3.Text = "Page Setup"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = True
        '
        'LblTotalAmount
        '
        Me.LblTotalAmount.AutoSize = True
        Me.LblTotalAmount.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalAmount.Location = New System.Drawing.Point(312, 12)
        Me.LblTotalAmount.Name = "LblTotalAmount"
        Me.LblTotalAmount.Size = New System.Drawing.Size(18, 22)
        Me.LblTotalAmount.TabIndex = 11
        Me.LblTotalAmount.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(202, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 22)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Total Amount:"
        '
        'lblTotalDonator
        '
        Me.lblTotalDonator.AutoSize = True
        Me.lblTotalDonator.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDonator.Location = New System.Drawing.Point(112, 10)
        Me.lblTotalDonator.Name = "lblTotalDonator"
        Me.lblTotalDonator.Size = New System.Drawing.Size(18, 22)
        Me.lblTotalDonator.TabIndex = 9
        Me.lblTotalDonator.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(0, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 22)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Total Donator:"
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = My.Resources.Resources._Exit
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(770, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 30)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Exit"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ReportHeadWise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(997, 650)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ReportHeadWise"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbDonationHead As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDonatefor As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_Report As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTotalDonator As System.Windows.Forms.Label
    Friend WithEvents LblTotalAmount As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ChkAddress3 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddress2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAddress1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRemark As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEmail1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMob1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPincode As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCountry As System.Windows.Forms.CheckBox
    Friend WithEvents ChkState As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDistrict As System.Windows.Forms.CheckBox
    Friend WithEvents ChkIDNo As System.Windows.Forms.CheckBox
End Class
