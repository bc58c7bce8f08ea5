<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CancelBill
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CancelBill))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TPStep1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.TxtReceiptNo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TPStep2 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TPStep3 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtRemark = New System.Windows.Forms.TextBox()
        Me.BtnRefundAmount = New System.Windows.Forms.Button()
        Me.CmbRefundAuthority = New System.Windows.Forms.ComboBox()
        Me.TxtTotalAmount = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TPStep4 = New System.Windows.Forms.TabPage()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSEnterReceiptNo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSReceiptDetail = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSRefundDetail = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSPrintBill = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSClose = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabControl1.SuspendLayout()
        Me.TPStep1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TPStep2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPStep3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TPStep1)
        Me.TabControl1.Controls.Add(Me.TPStep2)
        Me.TabControl1.Controls.Add(Me.TPStep3)
        Me.TabControl1.Controls.Add(Me.TPStep4)
        Me.TabControl1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(131, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(752, 507)
        Me.TabControl1.TabIndex = 2
        Me.TabControl1.TabStop = False
        '
        'TPStep1
        '
        Me.TPStep1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TPStep1.Controls.Add(Me.GroupBox1)
        Me.TPStep1.Location = New System.Drawing.Point(29, 4)
        Me.TPStep1.Name = "TPStep1"
        Me.TPStep1.Padding = New System.Windows.Forms.Padding(3)
        Me.TPStep1.Size = New System.Drawing.Size(719, 499)
        Me.TPStep1.TabIndex = 0
        Me.TPStep1.Text = "District Master"
        Me.TPStep1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnSubmit)
        Me.GroupBox1.Controls.Add(Me.TxtReceiptNo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(150, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(412, 258)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Enabled = False
        Me.BtnSubmit.Location = New System.Drawing.Point(192, 152)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(106, 28)
        Me.BtnSubmit.TabIndex = 2
        Me.BtnSubmit.Text = "&Submit"
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'TxtReceiptNo
        '
        Me.TxtReceiptNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtReceiptNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtReceiptNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceiptNo.Location = New System.Drawing.Point(192, 106)
        Me.TxtReceiptNo.MaxLength = 30
        Me.TxtReceiptNo.Name = "TxtReceiptNo"
        Me.TxtReceiptNo.Size = New System.Drawing.Size(195, 26)
        Me.TxtReceiptNo.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter Receipt No. here:"
        '
        'TPStep2
        '
        Me.TPStep2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TPStep2.Controls.Add(Me.GroupBox3)
        Me.TPStep2.Controls.Add(Me.GroupBox2)
        Me.TPStep2.Controls.Add(Me.DataGridView1)
        Me.TPStep2.ForeColor = System.Drawing.Color.Black
        Me.TPStep2.Location = New System.Drawing.Point(29, 4)
        Me.TPStep2.Name = "TPStep2"
        Me.TPStep2.Padding = New System.Windows.Forms.Padding(3)
        Me.TPStep2.Size = New System.Drawing.Size(719, 499)
        Me.TPStep2.TabIndex = 1
        Me.TPStep2.Text = "Group Master"
        Me.TPStep2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(1, 447)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(713, 48)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Colour Code :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(341, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 18)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Cancel"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(192, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Refund"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(31, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Charge Detail"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(321, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 16)
        Me.Label4.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(172, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 16)
        Me.Label3.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 16)
        Me.Label2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DataGridView2)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(1, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(713, 391)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Receipt Detail :"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 22)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 25
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(707, 366)
        Me.DataGridView2.TabIndex = 2
        Me.DataGridView2.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.Size = New System.Drawing.Size(717, 51)
        Me.DataGridView1.TabIndex = 1
        Me.DataGridView1.TabStop = False
        '
        'TPStep3
        '
        Me.TPStep3.Controls.Add(Me.GroupBox4)
        Me.TPStep3.Location = New System.Drawing.Point(29, 4)
        Me.TPStep3.Name = "TPStep3"
        Me.TPStep3.Size = New System.Drawing.Size(719, 499)
        Me.TPStep3.TabIndex = 2
        Me.TPStep3.Text = "Family Group Master"
        Me.TPStep3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.TxtRemark)
        Me.GroupBox4.Controls.Add(Me.BtnRefundAmount)
        Me.GroupBox4.Controls.Add(Me.CmbRefundAuthority)
        Me.GroupBox4.Controls.Add(Me.TxtTotalAmount)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(142, 138)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(435, 225)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pass Parameters :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(98, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 18)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Remark :"
        '
        'TxtRemark
        '
        Me.TxtRemark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtRemark.Location = New System.Drawing.Point(181, 89)
        Me.TxtRemark.MaxLength = 50
        Me.TxtRemark.Multiline = True
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.Size = New System.Drawing.Size(219, 83)
        Me.TxtRemark.TabIndex = 8
        '
        'BtnRefundAmount
        '
        Me.BtnRefundAmount.Location = New System.Drawing.Point(300, 178)
        Me.BtnRefundAmount.Name = "BtnRefundAmount"
        Me.BtnRefundAmount.Size = New System.Drawing.Size(100, 29)
        Me.BtnRefundAmount.TabIndex = 9
        Me.BtnRefundAmount.Text = "Cancel Bill"
        Me.BtnRefundAmount.UseVisualStyleBackColor = True
        '
        'CmbRefundAuthority
        '
        Me.CmbRefundAuthority.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRefundAuthority.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRefundAuthority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRefundAuthority.FormattingEnabled = True
        Me.CmbRefundAuthority.Location = New System.Drawing.Point(181, 57)
        Me.CmbRefundAuthority.Name = "CmbRefundAuthority"
        Me.CmbRefundAuthority.Size = New System.Drawing.Size(219, 26)
        Me.CmbRefundAuthority.TabIndex = 5
        '
        'TxtTotalAmount
        '
        Me.TxtTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtTotalAmount.Location = New System.Drawing.Point(181, 25)
        Me.TxtTotalAmount.Name = "TxtTotalAmount"
        Me.TxtTotalAmount.ReadOnly = True
        Me.TxtTotalAmount.Size = New System.Drawing.Size(219, 26)
        Me.TxtTotalAmount.TabIndex = 4
        Me.TxtTotalAmount.TabStop = False
        Me.TxtTotalAmount.Text = "0"
        Me.TxtTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(42, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 18)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Cancel Authority :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(62, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 18)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Total Amount :"
        '
        'TPStep4
        '
        Me.TPStep4.Location = New System.Drawing.Point(29, 4)
        Me.TPStep4.Name = "TPStep4"
        Me.TPStep4.Size = New System.Drawing.Size(719, 499)
        Me.TPStep4.TabIndex = 3
        Me.TPStep4.Text = "Donation Centre"
        Me.TPStep4.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TSEnterReceiptNo, Me.ToolStripSeparator2, Me.TSReceiptDetail, Me.ToolStripSeparator3, Me.TSRefundDetail, Me.ToolStripSeparator4, Me.TSPrintBill, Me.ToolStripSeparator5, Me.TSClear, Me.ToolStripSeparator7, Me.TSClose, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(161, 507)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(203, 20)
        '
        'TSEnterReceiptNo
        '
        Me.TSEnterReceiptNo.AutoSize = False
        Me.TSEnterReceiptNo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSEnterReceiptNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSEnterReceiptNo.Image = CType(resources.GetObject("TSEnterReceiptNo.Image"), System.Drawing.Image)
        Me.TSEnterReceiptNo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSEnterReceiptNo.Name = "TSEnterReceiptNo"
        Me.TSEnterReceiptNo.Size = New System.Drawing.Size(203, 40)
        Me.TSEnterReceiptNo.Text = "&Enter Receipt No."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(203, 20)
        '
        'TSReceiptDetail
        '
        Me.TSReceiptDetail.AutoSize = False
        Me.TSReceiptDetail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSReceiptDetail.Enabled = False
        Me.TSReceiptDetail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSReceiptDetail.Image = CType(resources.GetObject("TSReceiptDetail.Image"), System.Drawing.Image)
        Me.TSReceiptDetail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSReceiptDetail.Name = "TSReceiptDetail"
        Me.TSReceiptDetail.Size = New System.Drawing.Size(203, 40)
        Me.TSReceiptDetail.Text = "&Receipt Detail"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.AutoSize = False
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(203, 20)
        '
        'TSRefundDetail
        '
        Me.TSRefundDetail.AutoSize = False
        Me.TSRefundDetail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSRefundDetail.Enabled = False
        Me.TSRefundDetail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSRefundDetail.Image = CType(resources.GetObject("TSRefundDetail.Image"), System.Drawing.Image)
        Me.TSRefundDetail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSRefundDetail.Name = "TSRefundDetail"
        Me.TSRefundDetail.Size = New System.Drawing.Size(203, 40)
        Me.TSRefundDetail.Text = "Cance&l Bill"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.AutoSize = False
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(203, 20)
        '
        'TSPrintBill
        '
        Me.TSPrintBill.AutoSize = False
        Me.TSPrintBill.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSPrintBill.Enabled = False
        Me.TSPrintBill.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSPrintBill.Image = CType(resources.GetObject("TSPrintBill.Image"), System.Drawing.Image)
        Me.TSPrintBill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSPrintBill.Name = "TSPrintBill"
        Me.TSPrintBill.Size = New System.Drawing.Size(203, 40)
        Me.TSPrintBill.Text = "&Print New Bill"
        Me.TSPrintBill.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(203, 20)
        Me.ToolStripSeparator5.Visible = False
        '
        'TSClear
        '
        Me.TSClear.AutoSize = False
        Me.TSClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSClear.Enabled = False
        Me.TSClear.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSClear.Image = CType(resources.GetObject("TSClear.Image"), System.Drawing.Image)
        Me.TSClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSClear.Name = "TSClear"
        Me.TSClear.Size = New System.Drawing.Size(159, 40)
        Me.TSClear.Text = "Cl&ear"
        Me.TSClear.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(159, 6)
        '
        'TSClose
        '
        Me.TSClose.AutoSize = False
        Me.TSClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSClose.Image = My.Resources.Resources.Delete
        Me.TSClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TSClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSClose.Name = "TSClose"
        Me.TSClose.Size = New System.Drawing.Size(203, 40)
        Me.TSClose.Text = "&Close"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(203, 20)
        '
        'CancelBill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(883, 507)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CancelBill"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cancel Bill"
        Me.TabControl1.ResumeLayout(False)
        Me.TPStep1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TPStep2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPStep3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TPStep1 As System.Windows.Forms.TabPage
    Friend WithEvents TPStep2 As System.Windows.Forms.TabPage
    Friend WithEvents TPStep3 As System.Windows.Forms.TabPage
    Friend WithEvents TPStep4 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSEnterReceiptNo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSReceiptDetail As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSRefundDetail As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSPrintBill As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtReceiptNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents TSClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents CmbRefundAuthority As System.Windows.Forms.ComboBox
    Friend WithEvents BtnRefundAmount As System.Windows.Forms.Button
    Friend WithEvents TxtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
