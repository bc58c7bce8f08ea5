<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BillCategorywiseReport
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmbPaymentMode = New System.Windows.Forms.ComboBox
        Me.CmbPaymentType = New System.Windows.Forms.ComboBox
        Me.LblPaymentMode = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.RdbRefundDetail = New System.Windows.Forms.RadioButton
        Me.RdbBillingDetail = New System.Windows.Forms.RadioButton
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnGenerateReport = New System.Windows.Forms.Button
        Me.DTP2 = New System.Windows.Forms.DateTimePicker
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.LblDate = New System.Windows.Forms.Label
        Me.LblPaymentType = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblMessage = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CmbPaymentMode)
        Me.GroupBox1.Controls.Add(Me.CmbPaymentType)
        Me.GroupBox1.Controls.Add(Me.LblPaymentMode)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.RdbRefundDetail)
        Me.GroupBox1.Controls.Add(Me.RdbBillingDetail)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnGenerateReport)
        Me.GroupBox1.Controls.Add(Me.DTP2)
        Me.GroupBox1.Controls.Add(Me.DTP1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.LblDate)
        Me.GroupBox1.Controls.Add(Me.LblPaymentType)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(926, 81)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'CmbPaymentMode
        '
        Me.CmbPaymentMode.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmbPaymentMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPaymentMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPaymentMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaymentMode.FormattingEnabled = True
        Me.CmbPaymentMode.Location = New System.Drawing.Point(620, 48)
        Me.CmbPaymentMode.Name = "CmbPaymentMode"
        Me.CmbPaymentMode.Size = New System.Drawing.Size(190, 26)
        Me.CmbPaymentMode.TabIndex = 5
        '
        'CmbPaymentType
        '
        Me.CmbPaymentType.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmbPaymentType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPaymentType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaymentType.FormattingEnabled = True
        Me.CmbPaymentType.Location = New System.Drawing.Point(620, 18)
        Me.CmbPaymentType.Name = "CmbPaymentType"
        Me.CmbPaymentType.Size = New System.Drawing.Size(190, 26)
        Me.CmbPaymentType.TabIndex = 4
        '
        'LblPaymentMode
        '
        Me.LblPaymentMode.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblPaymentMode.AutoSize = True
        Me.LblPaymentMode.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaymentMode.ForeColor = System.Drawing.Color.Black
        Me.LblPaymentMode.Location = New System.Drawing.Point(501, 50)
        Me.LblPaymentMode.Name = "LblPaymentMode"
        Me.LblPaymentMode.Size = New System.Drawing.Size(118, 19)
        Me.LblPaymentMode.TabIndex = 8
        Me.LblPaymentMode.Text = "Payment Mode:"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(23, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 19)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Report Type:"
        '
        'RdbRefundDetail
        '
        Me.RdbRefundDetail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.RdbRefundDetail.AutoSize = True
        Me.RdbRefundDetail.Location = New System.Drawing.Point(124, 45)
        Me.RdbRefundDetail.Name = "RdbRefundDetail"
        Me.RdbRefundDetail.Size = New System.Drawing.Size(111, 22)
        Me.RdbRefundDetail.TabIndex = 1
        Me.RdbRefundDetail.Text = "Refund Detail"
        Me.RdbRefundDetail.UseVisualStyleBackColor = True
        '
        'RdbBillingDetail
        '
        Me.RdbBillingDetail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.RdbBillingDetail.AutoSize = True
        Me.RdbBillingDetail.Checked = True
        Me.RdbBillingDetail.Location = New System.Drawing.Point(124, 17)
        Me.RdbBillingDetail.Name = "RdbBillingDetail"
        Me.RdbBillingDetail.Size = New System.Drawing.Size(105, 22)
        Me.RdbBillingDetail.TabIndex = 0
        Me.RdbBillingDetail.TabStop = True
        Me.RdbBillingDetail.Text = "Billing Detail"
        Me.RdbBillingDetail.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(858, 17)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(34, 29)
        Me.BtnClose.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnGenerateReport
        '
        Me.BtnGenerateReport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnGenerateReport.BackgroundImage = My.Resources.Resources.preview
        Me.BtnGenerateReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnGenerateReport.Location = New System.Drawing.Point(825, 17)
        Me.BtnGenerateReport.Name = "BtnGenerateReport"
        Me.BtnGenerateReport.Size = New System.Drawing.Size(34, 29)
        Me.BtnGenerateReport.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.BtnGenerateReport, "Generate Report")
        Me.BtnGenerateReport.UseVisualStyleBackColor = True
        '
        'DTP2
        '
        Me.DTP2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DTP2.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(349, 45)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(122, 26)
        Me.DTP2.TabIndex = 3
        '
        'DTP1
        '
        Me.DTP1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DTP1.CalendarFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(349, 17)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(122, 26)
        Me.DTP1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(318, 46)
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
        Me.LblDate.Location = New System.Drawing.Point(256, 18)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(91, 19)
        Me.LblDate.TabIndex = 2
        Me.LblDate.Text = "Billing Date:"
        '
        'LblPaymentType
        '
        Me.LblPaymentType.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblPaymentType.AutoSize = True
        Me.LblPaymentType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaymentType.ForeColor = System.Drawing.Color.Black
        Me.LblPaymentType.Location = New System.Drawing.Point(501, 18)
        Me.LblPaymentType.Name = "LblPaymentType"
        Me.LblPaymentType.Size = New System.Drawing.Size(111, 19)
        Me.LblPaymentType.TabIndex = 6
        Me.LblPaymentType.Text = "Payment Type:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(926, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Billing/Refund Category wise Report"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(926, 510)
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
        Me.DataGridView1.Size = New System.Drawing.Size(920, 485)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = False
        '
        'LblMessage
        '
        Me.LblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.Blue
        Me.LblMessage.Location = New System.Drawing.Point(690, 607)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(240, 19)
        Me.LblMessage.TabIndex = 3
        Me.LblMessage.Text = "Total No. of record is 0"
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(1, 610)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(491, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Double click on particular row for getting Payment detail (non Cash Payment Mode " & _
            "case)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BillCategorywiseReport
        '
        Me.AcceptButton = Me.BtnGenerateReport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(934, 629)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "BillCategorywiseReport"
        Me.Text = "Billing/Refund Category wise Report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents LblPaymentType As System.Windows.Forms.Label
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnGenerateReport As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RdbRefundDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdbBillingDetail As System.Windows.Forms.RadioButton
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblPaymentMode As System.Windows.Forms.Label
    Friend WithEvents CmbPaymentMode As System.Windows.Forms.ComboBox
    Friend WithEvents CmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
