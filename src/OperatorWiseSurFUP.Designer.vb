<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperatorWiseSurFUP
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnEGet = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DtpETo = New System.Windows.Forms.DateTimePicker()
        Me.DtpEFrom = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnFGet = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpFTo = New System.Windows.Forms.DateTimePicker()
        Me.DtpFFrom = New System.Windows.Forms.DateTimePicker()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DgvOperatorWise = New System.Windows.Forms.DataGridView()
        Me.ColOperator = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LblGivenEmailID = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblGivenMobNo = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotalNewPatient = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DgvOperatorWise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(38, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(858, 463)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(850, 437)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnEGet)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.DtpETo)
        Me.GroupBox2.Controls.Add(Me.DtpEFrom)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(172, 155)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(516, 63)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Entry Date"
        '
        'BtnEGet
        '
        Me.BtnEGet.Location = New System.Drawing.Point(435, 23)
        Me.BtnEGet.Name = "BtnEGet"
        Me.BtnEGet.Size = New System.Drawing.Size(75, 23)
        Me.BtnEGet.TabIndex = 6
        Me.BtnEGet.Text = "Get"
        Me.BtnEGet.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(272, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "To :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(100, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "From :"
        '
        'DtpETo
        '
        Me.DtpETo.CustomFormat = ""
        Me.DtpETo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpETo.Location = New System.Drawing.Point(322, 26)
        Me.DtpETo.Name = "DtpETo"
        Me.DtpETo.Size = New System.Drawing.Size(108, 20)
        Me.DtpETo.TabIndex = 3
        Me.DtpETo.Value = New Date(2017, 7, 20, 15, 55, 33, 0)
        '
        'DtpEFrom
        '
        Me.DtpEFrom.CustomFormat = ""
        Me.DtpEFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpEFrom.Location = New System.Drawing.Point(148, 26)
        Me.DtpEFrom.Name = "DtpEFrom"
        Me.DtpEFrom.Size = New System.Drawing.Size(108, 20)
        Me.DtpEFrom.TabIndex = 2
        Me.DtpEFrom.Value = New Date(2017, 7, 20, 15, 55, 33, 0)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnFGet)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DtpFTo)
        Me.GroupBox1.Controls.Add(Me.DtpFFrom)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(172, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(516, 63)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Follow-up Visit"
        '
        'BtnFGet
        '
        Me.BtnFGet.Location = New System.Drawing.Point(436, 25)
        Me.BtnFGet.Name = "BtnFGet"
        Me.BtnFGet.Size = New System.Drawing.Size(75, 23)
        Me.BtnFGet.TabIndex = 2
        Me.BtnFGet.Text = "Get"
        Me.BtnFGet.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(272, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "To :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(100, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From :"
        '
        'DtpFTo
        '
        Me.DtpFTo.CustomFormat = ""
        Me.DtpFTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFTo.Location = New System.Drawing.Point(322, 25)
        Me.DtpFTo.Name = "DtpFTo"
        Me.DtpFTo.Size = New System.Drawing.Size(108, 20)
        Me.DtpFTo.TabIndex = 1
        Me.DtpFTo.Value = New Date(2017, 7, 20, 15, 55, 33, 0)
        '
        'DtpFFrom
        '
        Me.DtpFFrom.CustomFormat = ""
        Me.DtpFFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFFrom.Location = New System.Drawing.Point(148, 25)
        Me.DtpFFrom.Name = "DtpFFrom"
        Me.DtpFFrom.Size = New System.Drawing.Size(108, 20)
        Me.DtpFFrom.TabIndex = 0
        Me.DtpFFrom.Value = New Date(2017, 7, 20, 15, 55, 33, 0)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.DgvOperatorWise)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(850, 437)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DgvOperatorWise
        '
        Me.DgvOperatorWise.AllowUserToAddRows = False
        Me.DgvOperatorWise.AllowUserToDeleteRows = False
        Me.DgvOperatorWise.AllowUserToResizeColumns = False
        Me.DgvOperatorWise.BackgroundColor = System.Drawing.Color.White
        Me.DgvOperatorWise.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvOperatorWise.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOperatorWise.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOperator, Me.ColTotal, Me.ColPercent})
        Me.DgvOperatorWise.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOperatorWise.Location = New System.Drawing.Point(3, 3)
        Me.DgvOperatorWise.Name = "DgvOperatorWise"
        Me.DgvOperatorWise.ReadOnly = True
        Me.DgvOperatorWise.RowHeadersVisible = False
        Me.DgvOperatorWise.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOperatorWise.Size = New System.Drawing.Size(844, 431)
        Me.DgvOperatorWise.TabIndex = 1
        Me.DgvOperatorWise.TabStop = False
        '
        'ColOperator
        '
        Me.ColOperator.HeaderText = "Operator Name"
        Me.ColOperator.Name = "ColOperator"
        Me.ColOperator.ReadOnly = True
        Me.ColOperator.Width = 300
        '
        'ColTotal
        '
        Me.ColTotal.HeaderText = "Total Entry"
        Me.ColTotal.Name = "ColTotal"
        Me.ColTotal.ReadOnly = True
        '
        'ColPercent
        '
        Me.ColPercent.HeaderText = "%"
        Me.ColPercent.Name = "ColPercent"
        Me.ColPercent.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBox4.Controls.Add(Me.LblGivenEmailID)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.LblGivenMobNo)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.lblTotalNewPatient)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 351)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(843, 34)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'LblGivenEmailID
        '
        Me.LblGivenEmailID.AutoSize = True
        Me.LblGivenEmailID.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGivenEmailID.ForeColor = System.Drawing.Color.Blue
        Me.LblGivenEmailID.Location = New System.Drawing.Point(695, 9)
        Me.LblGivenEmailID.Name = "LblGivenEmailID"
        Me.LblGivenEmailID.Size = New System.Drawing.Size(15, 18)
        Me.LblGivenEmailID.TabIndex = 9
        Me.LblGivenEmailID.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(600, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 15)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Given Email-ID:"
        '
        'LblGivenMobNo
        '
        Me.LblGivenMobNo.AutoSize = True
        Me.LblGivenMobNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGivenMobNo.ForeColor = System.Drawing.Color.Blue
        Me.LblGivenMobNo.Location = New System.Drawing.Point(433, 10)
        Me.LblGivenMobNo.Name = "LblGivenMobNo"
        Me.LblGivenMobNo.Size = New System.Drawing.Size(15, 18)
        Me.LblGivenMobNo.TabIndex = 7
        Me.LblGivenMobNo.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(329, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Given Cell No.:"
        '
        'lblTotalNewPatient
        '
        Me.lblTotalNewPatient.AutoSize = True
        Me.lblTotalNewPatient.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNewPatient.ForeColor = System.Drawing.Color.Blue
        Me.lblTotalNewPatient.Location = New System.Drawing.Point(112, 9)
        Me.lblTotalNewPatient.Name = "lblTotalNewPatient"
        Me.lblTotalNewPatient.Size = New System.Drawing.Size(15, 18)
        Me.lblTotalNewPatient.TabIndex = 5
        Me.lblTotalNewPatient.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Total New Pt's:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.Controls.Add(Me.BtnExport)
        Me.GroupBox3.Controls.Add(Me.BtnBack)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 391)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(843, 43)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        '
        'BtnExport
        '
        Me.BtnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExport.BackgroundImage = My.Resources.Resources.Excel
        Me.BtnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExport.Location = New System.Drawing.Point(423, 11)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(30, 30)
        Me.BtnExport.TabIndex = 14
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnBack.BackgroundImage = My.Resources.Resources.Back
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBack.Location = New System.Drawing.Point(369, 11)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(30, 30)
        Me.BtnBack.TabIndex = 13
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(39, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(854, 26)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Report"
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(444, 489)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(30, 30)
        Me.BtnClose.TabIndex = 16
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'OperatorWiseSurFUP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 546)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "OperatorWiseSurFUP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operator Wise Surgical Followup Entry Report"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DgvOperatorWise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DtpFFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DtpFTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DtpETo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpEFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnEGet As System.Windows.Forms.Button
    Friend WithEvents BtnFGet As System.Windows.Forms.Button
    Friend WithEvents DgvOperatorWise As System.Windows.Forms.DataGridView
    Friend WithEvents ColOperator As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LblGivenEmailID As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblGivenMobNo As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTotalNewPatient As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
