<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RefundBill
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RefundBill))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TPStep1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PnlIPANo = New System.Windows.Forms.Panel
        Me.TxtIPANo = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ChkRefundfromAdmission = New System.Windows.Forms.CheckBox
        Me.ChkOldReceipt = New System.Windows.Forms.CheckBox
        Me.BtnSubmit = New System.Windows.Forms.Button
        Me.TxtReceiptNo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TPStep2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TPStep3 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CmbRefundMode = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.CmbRefundHead = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtTotalReceiptAmount = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtTotalRefundAmount = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtRemark = New System.Windows.Forms.TextBox
        Me.BtnRefundAmount = New System.Windows.Forms.Button
        Me.NUDRefundAmount = New System.Windows.Forms.NumericUpDown
        Me.CmbRefundCategory = New System.Windows.Forms.ComboBox
        Me.CmbRefundAuthority = New System.Windows.Forms.ComboBox
        Me.TxtTotalAmount = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TPStep4 = New System.Windows.Forms.TabPage
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSEnterReceiptNo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSReceiptDetail = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSRefundDetail = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TSPrintBill = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSClear = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TSClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TabControl1.SuspendLayout()
        Me.TPStep1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PnlIPANo.SuspendLayout()
        Me.TPStep2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPStep3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NUDRefundAmount, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox1.Controls.Add(Me.PnlIPANo)
        Me.GroupBox1.Controls.Add(Me.ChkRefundfromAdmission)
        Me.GroupBox1.Controls.Add(Me.ChkOldReceipt)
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
        'PnlIPANo
        '
        Me.PnlIPANo.Controls.Add(Me.TxtIPANo)
        Me.PnlIPANo.Controls.Add(Me.Label15)
        Me.PnlIPANo.Location = New System.Drawing.Point(35, 15)
        Me.PnlIPANo.Name = "PnlIPANo"
        Me.PnlIPANo.Size = New System.Drawing.Size(371, 38)
        Me.PnlIPANo.TabIndex = 5
        Me.PnlIPANo.Visible = False
        '
        'TxtIPANo
        '
        Me.TxtIPANo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIPANo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPANo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPANo.Location = New System.Drawing.Point(157, 5)
        Me.TxtIPANo.MaxLength = 15
        Me.TxtIPANo.Name = "TxtIPANo"
        Me.TxtIPANo.Size = New System.Drawing.Size(195, 26)
        Me.TxtIPANo.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(30, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 18)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Enter IPA No here:"
        '
        'ChkRefundfromAdmission
        '
        Me.ChkRefundfromAdmission.AutoSize = True
        Me.ChkRefundfromAdmission.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRefundfromAdmission.Location = New System.Drawing.Point(192, 54)
        Me.ChkRefundfromAdmission.Name = "ChkRefundfromAdmission"
        Me.ChkRefundfromAdmission.Size = New System.Drawing.Size(173, 22)
        Me.ChkRefundfromAdmission.TabIndex = 4
        Me.ChkRefundfromAdmission.Text = "Refund from Admission"
        Me.ChkRefundfromAdmission.UseVisualStyleBackColor = True
        Me.ChkRefundfromAdmission.Visible = False
        '
        'ChkOldReceipt
        '
        Me.ChkOldReceipt.AutoSize = True
        Me.ChkOldReceipt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOldReceipt.Location = New System.Drawing.Point(192, 82)
        Me.ChkOldReceipt.Name = "ChkOldReceipt"
        Me.ChkOldReceipt.Size = New System.Drawing.Size(99, 22)
        Me.ChkOldReceipt.TabIndex = 3
        Me.ChkOldReceipt.Text = "Old Receipt"
        Me.ChkOldReceipt.UseVisualStyleBackColor = True
        Me.ChkOldReceipt.Visible = False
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
        Me.GroupBox4.Controls.Add(Me.CmbRefundMode)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.CmbRefundHead)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.TxtTotalReceiptAmount)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TxtTotalRefundAmount)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.TxtRemark)
        Me.GroupBox4.Controls.Add(Me.BtnRefundAmount)
        Me.GroupBox4.Controls.Add(Me.NUDRefundAmount)
        Me.GroupBox4.Controls.Add(Me.CmbRefundCategory)
        Me.GroupBox4.Controls.Add(Me.CmbRefundAuthority)
        Me.GroupBox4.Controls.Add(Me.TxtTotalAmount)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(126, 52)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(469, 399)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pass Parameters :"
        '
        'CmbRefundMode
        '
        Me.CmbRefundMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRefundMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRefundMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRefundMode.FormattingEnabled = True
        Me.CmbRefundMode.Location = New System.Drawing.Point(203, 246)
        Me.CmbRefundMode.Name = "CmbRefundMode"
        Me.CmbRefundMode.Size = New System.Drawing.Size(219, 26)
        Me.CmbRefundMode.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(87, 249)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 18)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Refund Mode :"
        '
        'CmbRefundHead
        '
        Me.CmbRefundHead.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRefundHead.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRefundHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRefundHead.FormattingEnabled = True
        Me.CmbRefundHead.Location = New System.Drawing.Point(203, 151)
        Me.CmbRefundHead.Name = "CmbRefundHead"
        Me.CmbRefundHead.Size = New System.Drawing.Size(219, 26)
        Me.CmbRefundHead.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(87, 154)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 18)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Refund Head :"
        '
        'TxtTotalReceiptAmount
        '
        Me.TxtTotalReceiptAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalReceiptAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtTotalReceiptAmount.Location = New System.Drawing.Point(203, 22)
        Me.TxtTotalReceiptAmount.Name = "TxtTotalReceiptAmount"
        Me.TxtTotalReceiptAmount.ReadOnly = True
        Me.TxtTotalReceiptAmount.Size = New System.Drawing.Size(219, 26)
        Me.TxtTotalReceiptAmount.TabIndex = 14
        Me.TxtTotalReceiptAmount.TabStop = False
        Me.TxtTotalReceiptAmount.Text = "0"
        Me.TxtTotalReceiptAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(34, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 18)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Total Receipt Amount :"
        '
        'TxtTotalRefundAmount
        '
        Me.TxtTotalRefundAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalRefundAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtTotalRefundAmount.Location = New System.Drawing.Point(203, 55)
        Me.TxtTotalRefundAmount.Name = "TxtTotalRefundAmount"
        Me.TxtTotalRefundAmount.ReadOnly = True
        Me.TxtTotalRefundAmount.Size = New System.Drawing.Size(219, 26)
        Me.TxtTotalRefundAmount.TabIndex = 12
        Me.TxtTotalRefundAmount.TabStop = False
        Me.TxtTotalRefundAmount.Text = "0"
        Me.TxtTotalRefundAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(36, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(146, 18)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Total Refund Amount :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(120, 278)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 18)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Remark :"
        '
        'TxtRemark
        '
        Me.TxtRemark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtRemark.Location = New System.Drawing.Point(203, 278)
        Me.TxtRemark.MaxLength = 50
        Me.TxtRemark.Multiline = True
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.Size = New System.Drawing.Size(219, 83)
        Me.TxtRemark.TabIndex = 8
        '
        'BtnRefundAmount
        '
        Me.BtnRefundAmount.Location = New System.Drawing.Point(301, 365)
        Me.BtnRefundAmount.Name = "BtnRefundAmount"
        Me.BtnRefundAmount.Size = New System.Drawing.Size(121, 29)
        Me.BtnRefundAmount.TabIndex = 9
        Me.BtnRefundAmount.Text = "Refund Amount"
        Me.BtnRefundAmount.UseVisualStyleBackColor = True
        '
        'NUDRefundAmount
        '
        Me.NUDRefundAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUDRefundAmount.Enabled = False
        Me.NUDRefundAmount.ForeColor = System.Drawing.Color.Red
        Me.NUDRefundAmount.Location = New System.Drawing.Point(203, 215)
        Me.NUDRefundAmount.Name = "NUDRefundAmount"
        Me.NUDRefundAmount.Size = New System.Drawing.Size(219, 26)
        Me.NUDRefundAmount.TabIndex = 7
        Me.NUDRefundAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbRefundCategory
        '
        Me.CmbRefundCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRefundCategory.FormattingEnabled = True
        Me.CmbRefundCategory.Location = New System.Drawing.Point(203, 182)
        Me.CmbRefundCategory.Name = "CmbRefundCategory"
        Me.CmbRefundCategory.Size = New System.Drawing.Size(219, 26)
        Me.CmbRefundCategory.TabIndex = 6
        '
        'CmbRefundAuthority
        '
        Me.CmbRefundAuthority.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRefundAuthority.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRefundAuthority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRefundAuthority.FormattingEnabled = True
        Me.CmbRefundAuthority.Location = New System.Drawing.Point(203, 119)
        Me.CmbRefundAuthority.Name = "CmbRefundAuthority"
        Me.CmbRefundAuthority.Size = New System.Drawing.Size(219, 26)
        Me.CmbRefundAuthority.TabIndex = 5
        '
        'TxtTotalAmount
        '
        Me.TxtTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotalAmount.ForeColor = System.Drawing.Color.Red
        Me.TxtTotalAmount.Location = New System.Drawing.Point(203, 87)
        Me.TxtTotalAmount.Name = "TxtTotalAmount"
        Me.TxtTotalAmount.ReadOnly = True
        Me.TxtTotalAmount.Size = New System.Drawing.Size(219, 26)
        Me.TxtTotalAmount.TabIndex = 4
        Me.TxtTotalAmount.TabStop = False
        Me.TxtTotalAmount.Text = "0"
        Me.TxtTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(69, 217)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 18)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Refund Amount :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(64, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 18)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Refund Category :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(60, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 18)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Refund Authority :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(66, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 18)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Balance Amount :"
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
        Me.TSRefundDetail.Text = "Re&fund Bill"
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
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(203, 20)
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
        'RefundBill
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
        Me.Name = "RefundBill"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Refund Bill"
        Me.TabControl1.ResumeLayout(False)
        Me.TPStep1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PnlIPANo.ResumeLayout(False)
        Me.PnlIPANo.PerformLayout()
        Me.TPStep2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPStep3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NUDRefundAmount, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents CmbRefundAuthority As System.Windows.Forms.ComboBox
    Friend WithEvents NUDRefundAmount As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbRefundCategory As System.Windows.Forms.ComboBox
    Friend WithEvents BtnRefundAmount As System.Windows.Forms.Button
    Friend WithEvents TxtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtTotalReceiptAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtTotalRefundAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ChkOldReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRefundfromAdmission As System.Windows.Forms.CheckBox
    Friend WithEvents PnlIPANo As System.Windows.Forms.Panel
    Friend WithEvents TxtIPANo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CmbRefundHead As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CmbRefundMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
