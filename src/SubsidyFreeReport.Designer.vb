<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubsidyFreeReport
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SubsidyFreeReport))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.BtnPrintPreview = New System.Windows.Forms.Button
		Me.BtnPrint = New System.Windows.Forms.Button
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.RDBSummaryReport = New System.Windows.Forms.RadioButton
		Me.RdbDetailReport = New System.Windows.Forms.RadioButton
		Me.BtnExport = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me.RdbSubsidy = New System.Windows.Forms.RadioButton
		Me.RdbBoth = New System.Windows.Forms.RadioButton
		Me.BtnClose = New System.Windows.Forms.Button
		Me.BtnGenerateReport = New System.Windows.Forms.Button
		Me.DTP2 = New System.Windows.Forms.DateTimePicker
		Me.DTP1 = New System.Windows.Forms.DateTimePicker
		Me.Label3 = New System.Windows.Forms.Label
		Me.LblDate = New System.Windows.Forms.Label
		Me.RdbFree = New System.Windows.Forms.RadioButton
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.LblProcess = New System.Windows.Forms.Label
		Me.DataGridView1 = New System.Windows.Forms.DataGridView
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.ChkReceiptNo = New System.Windows.Forms.CheckBox
		Me.ChkDate = New System.Windows.Forms.CheckBox
		Me.ChkBillType = New System.Windows.Forms.CheckBox
		Me.GroupBox1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.GroupBox1.Controls.Add(Me.BtnPrintPreview)
		Me.GroupBox1.Controls.Add(Me.BtnPrint)
		Me.GroupBox1.Controls.Add(Me.Panel1)
		Me.GroupBox1.Controls.Add(Me.BtnExport)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.RdbSubsidy)
		Me.GroupBox1.Controls.Add(Me.RdbBoth)
		Me.GroupBox1.Controls.Add(Me.BtnClose)
		Me.GroupBox1.Controls.Add(Me.BtnGenerateReport)
		Me.GroupBox1.Controls.Add(Me.DTP2)
		Me.GroupBox1.Controls.Add(Me.DTP1)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.LblDate)
		Me.GroupBox1.Controls.Add(Me.RdbFree)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(2, 20)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(985, 74)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		'
		'BtnPrintPreview
		'
		Me.BtnPrintPreview.BackgroundImage = My.Resources.Resources.print_preview
		Me.BtnPrintPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.BtnPrintPreview.Location = New System.Drawing.Point(882, 16)
		Me.BtnPrintPreview.Name = "BtnPrintPreview"
		Me.BtnPrintPreview.Size = New System.Drawing.Size(34, 29)
		Me.BtnPrintPreview.TabIndex = 9
		Me.ToolTip1.SetToolTip(Me.BtnPrintPreview, "Report Preview")
		Me.BtnPrintPreview.UseVisualStyleBackColor = True
		'
		'BtnPrint
		'
		Me.BtnPrint.BackgroundImage = My.Resources.Resources.Printer
		Me.BtnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.BtnPrint.Location = New System.Drawing.Point(849, 16)
		Me.BtnPrint.Name = "BtnPrint"
		Me.BtnPrint.Size = New System.Drawing.Size(34, 29)
		Me.BtnPrint.TabIndex = 8
		Me.ToolTip1.SetToolTip(Me.BtnPrint, "Print Report")
		Me.BtnPrint.UseVisualStyleBackColor = True
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.RDBSummaryReport)
		Me.Panel1.Controls.Add(Me.RdbDetailReport)
		Me.Panel1.Location = New System.Drawing.Point(106, 14)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(142, 57)
		Me.Panel1.TabIndex = 9
		'
		'RDBSummaryReport
		'
		Me.RDBSummaryReport.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.RDBSummaryReport.AutoSize = True
		Me.RDBSummaryReport.Location = New System.Drawing.Point(4, 28)
		Me.RDBSummaryReport.Name = "RDBSummaryReport"
		Me.RDBSummaryReport.Size = New System.Drawing.Size(129, 22)
		Me.RDBSummaryReport.TabIndex = 1
		Me.RDBSummaryReport.Text = "Summary Report"
		Me.RDBSummaryReport.UseVisualStyleBackColor = True
		'
		'RdbDetailReport
		'
		Me.RdbDetailReport.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.RdbDetailReport.AutoSize = True
		Me.RdbDetailReport.Checked = True
		Me.RdbDetailReport.Location = New System.Drawing.Point(4, 4)
		Me.RdbDetailReport.Name = "RdbDetailReport"
		Me.RdbDetailReport.Size = New System.Drawing.Size(124, 22)
		Me.RdbDetailReport.TabIndex = 0
		Me.RdbDetailReport.TabStop = True
		Me.RdbDetailReport.Text = "Detailed Report"
		Me.RdbDetailReport.UseVisualStyleBackColor = True
		'
		'BtnExport
		'
		Me.BtnExport.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.BtnExport.BackgroundImage = My.Resources.Resources.Excel
		Me.BtnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.BtnExport.Location = New System.Drawing.Point(915, 16)
		Me.BtnExport.Name = "BtnExport"
		Me.BtnExport.Size = New System.Drawing.Size(34, 29)
		Me.BtnExport.TabIndex = 10
		Me.ToolTip1.SetToolTip(Me.BtnExport, "Export Report")
		Me.BtnExport.UseVisualStyleBackColor = True
		'
		'Label5
		'
		Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(276, 18)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(92, 19)
		Me.Label5.TabIndex = 7
		Me.Label5.Text = "Billing Type:"
		'
		'RdbSubsidy
		'
		Me.RdbSubsidy.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.RdbSubsidy.AutoSize = True
		Me.RdbSubsidy.Location = New System.Drawing.Point(428, 17)
		Me.RdbSubsidy.Name = "RdbSubsidy"
		Me.RdbSubsidy.Size = New System.Drawing.Size(74, 22)
		Me.RdbSubsidy.TabIndex = 3
		Me.RdbSubsidy.Text = "Subsidy"
		Me.RdbSubsidy.UseVisualStyleBackColor = True
		'
		'RdbBoth
		'
		Me.RdbBoth.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.RdbBoth.AutoSize = True
		Me.RdbBoth.Checked = True
		Me.RdbBoth.Location = New System.Drawing.Point(374, 17)
		Me.RdbBoth.Name = "RdbBoth"
		Me.RdbBoth.Size = New System.Drawing.Size(55, 22)
		Me.RdbBoth.TabIndex = 2
		Me.RdbBoth.TabStop = True
		Me.RdbBoth.Text = "Both"
		Me.RdbBoth.UseVisualStyleBackColor = True
		'
		'BtnClose
		'
		Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
		Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BtnClose.Location = New System.Drawing.Point(948, 16)
		Me.BtnClose.Name = "BtnClose"
		Me.BtnClose.Size = New System.Drawing.Size(34, 29)
		Me.BtnClose.TabIndex = 11
		Me.ToolTip1.SetToolTip(Me.BtnClose, "Close")
		Me.BtnClose.UseVisualStyleBackColor = True
		'
		'BtnGenerateReport
		'
		Me.BtnGenerateReport.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.BtnGenerateReport.BackgroundImage = My.Resources.Resources.preview
		Me.BtnGenerateReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.BtnGenerateReport.Location = New System.Drawing.Point(816, 16)
		Me.BtnGenerateReport.Name = "BtnGenerateReport"
		Me.BtnGenerateReport.Size = New System.Drawing.Size(34, 29)
		Me.BtnGenerateReport.TabIndex = 7
		Me.ToolTip1.SetToolTip(Me.BtnGenerateReport, "Generate Report")
		Me.BtnGenerateReport.UseVisualStyleBackColor = True
		'
		'DTP2
		'
		Me.DTP2.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.DTP2.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTP2.Location = New System.Drawing.Point(671, 44)
		Me.DTP2.Name = "DTP2"
		Me.DTP2.Size = New System.Drawing.Size(122, 26)
		Me.DTP2.TabIndex = 6
		'
		'DTP1
		'
		Me.DTP1.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.DTP1.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTP1.Location = New System.Drawing.Point(671, 17)
		Me.DTP1.Name = "DTP1"
		Me.DTP1.Size = New System.Drawing.Size(122, 26)
		Me.DTP1.TabIndex = 5
		'
		'Label3
		'
		Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(641, 48)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(29, 19)
		Me.Label3.TabIndex = 3
		Me.Label3.Text = "To:"
		'
		'LblDate
		'
		Me.LblDate.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.LblDate.AutoSize = True
		Me.LblDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblDate.ForeColor = System.Drawing.Color.Black
		Me.LblDate.Location = New System.Drawing.Point(577, 19)
		Me.LblDate.Name = "LblDate"
		Me.LblDate.Size = New System.Drawing.Size(91, 19)
		Me.LblDate.TabIndex = 2
		Me.LblDate.Text = "Billing Date:"
		'
		'RdbFree
		'
		Me.RdbFree.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.RdbFree.AutoSize = True
		Me.RdbFree.Location = New System.Drawing.Point(503, 18)
		Me.RdbFree.Name = "RdbFree"
		Me.RdbFree.Size = New System.Drawing.Size(54, 22)
		Me.RdbFree.TabIndex = 4
		Me.RdbFree.Text = "Free"
		Me.RdbFree.UseVisualStyleBackColor = True
		'
		'Label2
		'
		Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(6, 16)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(97, 19)
		Me.Label2.TabIndex = 8
		Me.Label2.Text = "Report Type:"
		'
		'Label1
		'
		Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Blue
		Me.Label1.Location = New System.Drawing.Point(4, 4)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(983, 19)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Subsidy Free Billing Report"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupBox2
		'
		Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
		Me.GroupBox2.Controls.Add(Me.LblProcess)
		Me.GroupBox2.Controls.Add(Me.DataGridView1)
		Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.Location = New System.Drawing.Point(2, 86)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(985, 527)
		Me.GroupBox2.TabIndex = 2
		Me.GroupBox2.TabStop = False
		'
		'LblProcess
		'
		Me.LblProcess.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.LblProcess.AutoSize = True
		Me.LblProcess.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblProcess.ForeColor = System.Drawing.Color.Red
		Me.LblProcess.Location = New System.Drawing.Point(367, 210)
		Me.LblProcess.Name = "LblProcess"
		Me.LblProcess.Size = New System.Drawing.Size(191, 19)
		Me.LblProcess.TabIndex = 2
		Me.LblProcess.Text = "Report execution continue..."
		Me.LblProcess.Visible = False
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
		Me.DataGridView1.Size = New System.Drawing.Size(979, 502)
		Me.DataGridView1.TabIndex = 0
		Me.DataGridView1.TabStop = False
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
		'PrintDocument1
		'
		'
		'PrintDialog1
		'
		Me.PrintDialog1.Document = Me.PrintDocument1
		Me.PrintDialog1.UseEXDialog = True
		'
		'ChkReceiptNo
		'
		Me.ChkReceiptNo.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.ChkReceiptNo.AutoSize = True
		Me.ChkReceiptNo.Checked = True
		Me.ChkReceiptNo.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ChkReceiptNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkReceiptNo.Location = New System.Drawing.Point(12, 4)
		Me.ChkReceiptNo.Name = "ChkReceiptNo"
		Me.ChkReceiptNo.Size = New System.Drawing.Size(99, 22)
		Me.ChkReceiptNo.TabIndex = 3
		Me.ChkReceiptNo.Text = "Receipt No."
		Me.ChkReceiptNo.UseVisualStyleBackColor = True
		'
		'ChkDate
		'
		Me.ChkDate.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.ChkDate.AutoSize = True
		Me.ChkDate.Checked = True
		Me.ChkDate.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ChkDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkDate.Location = New System.Drawing.Point(112, 4)
		Me.ChkDate.Name = "ChkDate"
		Me.ChkDate.Size = New System.Drawing.Size(56, 22)
		Me.ChkDate.TabIndex = 4
		Me.ChkDate.Text = "Date"
		Me.ChkDate.UseVisualStyleBackColor = True
		'
		'ChkBillType
		'
		Me.ChkBillType.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.ChkBillType.AutoSize = True
		Me.ChkBillType.Checked = True
		Me.ChkBillType.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ChkBillType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkBillType.Location = New System.Drawing.Point(174, 4)
		Me.ChkBillType.Name = "ChkBillType"
		Me.ChkBillType.Size = New System.Drawing.Size(79, 22)
		Me.ChkBillType.TabIndex = 5
		Me.ChkBillType.Text = "Bill Type"
		Me.ChkBillType.UseVisualStyleBackColor = True
		'
		'SubsidyFreeReport
		'
		Me.AcceptButton = Me.BtnGenerateReport
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.CancelButton = Me.BtnClose
		Me.ClientSize = New System.Drawing.Size(991, 629)
		Me.Controls.Add(Me.ChkBillType)
		Me.Controls.Add(Me.ChkDate)
		Me.Controls.Add(Me.ChkReceiptNo)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.GroupBox2)
		Me.Name = "SubsidyFreeReport"
		Me.Text = "Subsidy/Free Report"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents LblDate As System.Windows.Forms.Label
	Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
	Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
	Friend WithEvents BtnClose As System.Windows.Forms.Button
	Friend WithEvents BtnGenerateReport As System.Windows.Forms.Button
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
	Friend WithEvents LblProcess As System.Windows.Forms.Label
	Friend WithEvents RdbSubsidy As System.Windows.Forms.RadioButton
	Friend WithEvents RdbBoth As System.Windows.Forms.RadioButton
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents RdbFree As System.Windows.Forms.RadioButton
	Friend WithEvents BtnExport As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents RDBSummaryReport As System.Windows.Forms.RadioButton
	Friend WithEvents RdbDetailReport As System.Windows.Forms.RadioButton
	Friend WithEvents BtnPrintPreview As System.Windows.Forms.Button
	Friend WithEvents BtnPrint As System.Windows.Forms.Button
	Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents ChkReceiptNo As System.Windows.Forms.CheckBox
	Friend WithEvents ChkDate As System.Windows.Forms.CheckBox
	Friend WithEvents ChkBillType As System.Windows.Forms.CheckBox
End Class
