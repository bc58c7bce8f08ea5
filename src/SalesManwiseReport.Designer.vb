<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesManwiseReport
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmbArticle = New System.Windows.Forms.ComboBox
        Me.LblArticle = New System.Windows.Forms.Label
        Me.CmbSalesMan = New System.Windows.Forms.ComboBox
        Me.PnlReportOf = New System.Windows.Forms.Panel
        Me.RdbNotWilling = New System.Windows.Forms.RadioButton
        Me.RdbOpticalDispense = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.RdbDetailReport = New System.Windows.Forms.RadioButton
        Me.CmbPatientType = New System.Windows.Forms.ComboBox
        Me.RdbSummaryReport = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbArticleType = New System.Windows.Forms.ComboBox
        Me.CmbOpticalShop = New System.Windows.Forms.ComboBox
        Me.LblArticleType = New System.Windows.Forms.Label
        Me.LblDateFrom = New System.Windows.Forms.Label
        Me.DTP2 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnSubmit = New System.Windows.Forms.Button
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.LblDateTo = New System.Windows.Forms.Label
        Me.BtnExit = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LblTotalRecord = New System.Windows.Forms.Label
        Me.BtnExport = New System.Windows.Forms.Button
        Me.BtnBack = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TSLblReportHead = New System.Windows.Forms.ToolStripLabel
        Me.TSExit = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PnlReportOf.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 1)
        Me.TabControl1.Location = New System.Drawing.Point(4, 68)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(790, 443)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(782, 434)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.CmbArticle)
        Me.GroupBox1.Controls.Add(Me.LblArticle)
        Me.GroupBox1.Controls.Add(Me.CmbSalesMan)
        Me.GroupBox1.Controls.Add(Me.PnlReportOf)
        Me.GroupBox1.Controls.Add(Me.RdbDetailReport)
        Me.GroupBox1.Controls.Add(Me.CmbPatientType)
        Me.GroupBox1.Controls.Add(Me.RdbSummaryReport)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CmbArticleType)
        Me.GroupBox1.Controls.Add(Me.CmbOpticalShop)
        Me.GroupBox1.Controls.Add(Me.LblArticleType)
        Me.GroupBox1.Controls.Add(Me.LblDateFrom)
        Me.GroupBox1.Controls.Add(Me.DTP2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.BtnSubmit)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.LblDateTo)
        Me.GroupBox1.Controls.Add(Me.BtnExit)
        Me.GroupBox1.Location = New System.Drawing.Point(49, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(675, 302)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        '
        'CmbArticle
        '
        Me.CmbArticle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbArticle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbArticle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbArticle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbArticle.FormattingEnabled = True
        Me.CmbArticle.Location = New System.Drawing.Point(443, 163)
        Me.CmbArticle.Name = "CmbArticle"
        Me.CmbArticle.Size = New System.Drawing.Size(214, 27)
        Me.CmbArticle.TabIndex = 6
        Me.CmbArticle.Visible = False
        '
        'LblArticle
        '
        Me.LblArticle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblArticle.AutoSize = True
        Me.LblArticle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArticle.Location = New System.Drawing.Point(344, 166)
        Me.LblArticle.Name = "LblArticle"
        Me.LblArticle.Size = New System.Drawing.Size(61, 19)
        Me.LblArticle.TabIndex = 52
        Me.LblArticle.Text = "Article :"
        Me.LblArticle.Visible = False
        '
        'CmbSalesMan
        '
        Me.CmbSalesMan.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbSalesMan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbSalesMan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbSalesMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSalesMan.FormattingEnabled = True
        Me.CmbSalesMan.Location = New System.Drawing.Point(109, 125)
        Me.CmbSalesMan.Name = "CmbSalesMan"
        Me.CmbSalesMan.Size = New System.Drawing.Size(214, 27)
        Me.CmbSalesMan.TabIndex = 4
        '
        'PnlReportOf
        '
        Me.PnlReportOf.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PnlReportOf.Controls.Add(Me.RdbNotWilling)
        Me.PnlReportOf.Controls.Add(Me.RdbOpticalDispense)
        Me.PnlReportOf.Controls.Add(Me.Label5)
        Me.PnlReportOf.Location = New System.Drawing.Point(338, 192)
        Me.PnlReportOf.Name = "PnlReportOf"
        Me.PnlReportOf.Size = New System.Drawing.Size(325, 69)
        Me.PnlReportOf.TabIndex = 8
        '
        'RdbNotWilling
        '
        Me.RdbNotWilling.AutoSize = True
        Me.RdbNotWilling.Location = New System.Drawing.Point(105, 36)
        Me.RdbNotWilling.Name = "RdbNotWilling"
        Me.RdbNotWilling.Size = New System.Drawing.Size(100, 23)
        Me.RdbNotWilling.TabIndex = 9
        Me.RdbNotWilling.Text = "Not Willing"
        Me.RdbNotWilling.UseVisualStyleBackColor = True
        '
        'RdbOpticalDispense
        '
        Me.RdbOpticalDispense.AutoSize = True
        Me.RdbOpticalDispense.Checked = True
        Me.RdbOpticalDispense.Location = New System.Drawing.Point(105, 7)
        Me.RdbOpticalDispense.Name = "RdbOpticalDispense"
        Me.RdbOpticalDispense.Size = New System.Drawing.Size(138, 23)
        Me.RdbOpticalDispense.TabIndex = 8
        Me.RdbOpticalDispense.TabStop = True
        Me.RdbOpticalDispense.Text = "Optical Dispense"
        Me.RdbOpticalDispense.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 19)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Report of:"
        '
        'RdbDetailReport
        '
        Me.RdbDetailReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RdbDetailReport.AutoSize = True
        Me.RdbDetailReport.Location = New System.Drawing.Point(109, 228)
        Me.RdbDetailReport.Name = "RdbDetailReport"
        Me.RdbDetailReport.Size = New System.Drawing.Size(129, 23)
        Me.RdbDetailReport.TabIndex = 7
        Me.RdbDetailReport.Text = "Detailed Report"
        Me.RdbDetailReport.UseVisualStyleBackColor = True
        '
        'CmbPatientType
        '
        Me.CmbPatientType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbPatientType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPatientType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Location = New System.Drawing.Point(443, 75)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(214, 27)
        Me.CmbPatientType.TabIndex = 3
        '
        'RdbSummaryReport
        '
        Me.RdbSummaryReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RdbSummaryReport.AutoSize = True
        Me.RdbSummaryReport.Checked = True
        Me.RdbSummaryReport.Location = New System.Drawing.Point(109, 199)
        Me.RdbSummaryReport.Name = "RdbSummaryReport"
        Me.RdbSummaryReport.Size = New System.Drawing.Size(133, 23)
        Me.RdbSummaryReport.TabIndex = 6
        Me.RdbSummaryReport.TabStop = True
        Me.RdbSummaryReport.Text = "Summary Report"
        Me.RdbSummaryReport.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(344, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 19)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Patient Type:"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 201)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 19)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Report Type:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 19)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Sales Man:"
        '
        'CmbArticleType
        '
        Me.CmbArticleType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbArticleType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbArticleType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbArticleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbArticleType.FormattingEnabled = True
        Me.CmbArticleType.Location = New System.Drawing.Point(443, 125)
        Me.CmbArticleType.Name = "CmbArticleType"
        Me.CmbArticleType.Size = New System.Drawing.Size(214, 27)
        Me.CmbArticleType.TabIndex = 5
        '
        'CmbOpticalShop
        '
        Me.CmbOpticalShop.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmbOpticalShop.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbOpticalShop.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbOpticalShop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOpticalShop.FormattingEnabled = True
        Me.CmbOpticalShop.Location = New System.Drawing.Point(109, 75)
        Me.CmbOpticalShop.Name = "CmbOpticalShop"
        Me.CmbOpticalShop.Size = New System.Drawing.Size(214, 27)
        Me.CmbOpticalShop.TabIndex = 2
        '
        'LblArticleType
        '
        Me.LblArticleType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblArticleType.AutoSize = True
        Me.LblArticleType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArticleType.Location = New System.Drawing.Point(344, 128)
        Me.LblArticleType.Name = "LblArticleType"
        Me.LblArticleType.Size = New System.Drawing.Size(94, 19)
        Me.LblArticleType.TabIndex = 49
        Me.LblArticleType.Text = "Article Type:"
        '
        'LblDateFrom
        '
        Me.LblDateFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblDateFrom.AutoSize = True
        Me.LblDateFrom.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDateFrom.Location = New System.Drawing.Point(12, 29)
        Me.LblDateFrom.Name = "LblDateFrom"
        Me.LblDateFrom.Size = New System.Drawing.Size(89, 19)
        Me.LblDateFrom.TabIndex = 43
        Me.LblDateFrom.Text = "Order Date:"
        '
        'DTP2
        '
        Me.DTP2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(443, 26)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(214, 27)
        Me.DTP2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 19)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Optical Shop:"
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnSubmit.Location = New System.Drawing.Point(272, 262)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(85, 30)
        Me.BtnSubmit.TabIndex = 10
        Me.BtnSubmit.Text = "&Submit"
        Me.ToolTip1.SetToolTip(Me.BtnSubmit, "Get Report")
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'DTP1
        '
        Me.DTP1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(109, 26)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(214, 27)
        Me.DTP1.TabIndex = 0
        '
        'LblDateTo
        '
        Me.LblDateTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblDateTo.AutoSize = True
        Me.LblDateTo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDateTo.Location = New System.Drawing.Point(344, 29)
        Me.LblDateTo.Name = "LblDateTo"
        Me.LblDateTo.Size = New System.Drawing.Size(29, 19)
        Me.LblDateTo.TabIndex = 45
        Me.LblDateTo.Text = "To:"
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.Location = New System.Drawing.Point(356, 262)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(85, 30)
        Me.BtnExit.TabIndex = 11
        Me.BtnExit.Text = "&Close"
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Exit")
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LblTotalRecord)
        Me.TabPage2.Controls.Add(Me.BtnExport)
        Me.TabPage2.Controls.Add(Me.BtnBack)
        Me.TabPage2.Controls.Add(Me.BtnClose)
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(782, 434)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LblTotalRecord
        '
        Me.LblTotalRecord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblTotalRecord.AutoSize = True
        Me.LblTotalRecord.ForeColor = System.Drawing.Color.Blue
        Me.LblTotalRecord.Location = New System.Drawing.Point(-2, 407)
        Me.LblTotalRecord.Name = "LblTotalRecord"
        Me.LblTotalRecord.Size = New System.Drawing.Size(106, 19)
        Me.LblTotalRecord.TabIndex = 13
        Me.LblTotalRecord.Text = "Total Record: 0"
        Me.LblTotalRecord.Visible = False
        '
        'BtnExport
        '
        Me.BtnExport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnExport.BackgroundImage = My.Resources.Resources.Excel
        Me.BtnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExport.Location = New System.Drawing.Point(368, 405)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(30, 30)
        Me.BtnExport.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.BtnExport, "Export 2 Excel")
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnBack.BackgroundImage = My.Resources.Resources.Back
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBack.Location = New System.Drawing.Point(339, 405)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(30, 30)
        Me.BtnBack.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.BtnBack, "go Back")
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(397, 405)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(30, 30)
        Me.BtnClose.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Exit")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(0, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(779, 402)
        Me.DataGridView1.TabIndex = 6
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSLblReportHead, Me.TSExit, Me.ToolStripLabel2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(798, 70)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSLblReportHead
        '
        Me.TSLblReportHead.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSLblReportHead.Name = "TSLblReportHead"
        Me.TSLblReportHead.Size = New System.Drawing.Size(389, 67)
        Me.TSLblReportHead.Text = "Sales Man wise Optical Dispense and not Willing Report"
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
        'SalesManwiseReport
        '
        Me.AcceptButton = Me.BtnSubmit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(798, 513)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "SalesManwiseReport"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PnlReportOf.ResumeLayout(False)
        Me.PnlReportOf.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CmbPatientType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbOpticalShop As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents CmbSalesMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblDateFrom As System.Windows.Forms.Label
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDateTo As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbArticleType As System.Windows.Forms.ComboBox
    Friend WithEvents LblArticleType As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSLblReportHead As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSExit As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents RdbDetailReport As System.Windows.Forms.RadioButton
    Friend WithEvents RdbSummaryReport As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnlReportOf As System.Windows.Forms.Panel
    Friend WithEvents RdbNotWilling As System.Windows.Forms.RadioButton
    Friend WithEvents RdbOpticalDispense As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblTotalRecord As System.Windows.Forms.Label
    Friend WithEvents CmbArticle As System.Windows.Forms.ComboBox
    Friend WithEvents LblArticle As System.Windows.Forms.Label
End Class
