<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DesignDischargeMedicineTemplate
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NUDSequence = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.CmbMedicineGroupName = New System.Windows.Forms.ComboBox
        Me.CmbMedicineName = New System.Windows.Forms.ComboBox
        Me.CmbTimming4 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CmbTimming3 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbTimming2 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CmbTimming1 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbDays = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnReset = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnEdit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblMessage = New System.Windows.Forms.Label
        Me.DGVMedicineDetail = New System.Windows.Forms.DataGridView
        Me.NUDLinkRC = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.LnkLblHind = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        CType(Me.NUDSequence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DGVMedicineDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDLinkRC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.LnkLblHind)
        Me.GroupBox1.Controls.Add(Me.NUDLinkRC)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.NUDSequence)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.BtnDelete)
        Me.GroupBox1.Controls.Add(Me.CmbMedicineGroupName)
        Me.GroupBox1.Controls.Add(Me.CmbMedicineName)
        Me.GroupBox1.Controls.Add(Me.CmbTimming4)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.CmbTimming3)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.CmbTimming2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.CmbTimming1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.CmbDays)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BtnReset)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnEdit)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.BtnAdd)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(932, 186)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'NUDSequence
        '
        Me.NUDSequence.Location = New System.Drawing.Point(743, 120)
        Me.NUDSequence.Name = "NUDSequence"
        Me.NUDSequence.Size = New System.Drawing.Size(154, 26)
        Me.NUDSequence.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(559, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 18)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Sequence:"
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelete.Location = New System.Drawing.Point(749, 154)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(93, 29)
        Me.BtnDelete.TabIndex = 10
        Me.BtnDelete.Text = "&Delete"
        Me.ToolTip1.SetToolTip(Me.BtnDelete, "Delete Medicine detail !")
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'CmbMedicineGroupName
        '
        Me.CmbMedicineGroupName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbMedicineGroupName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMedicineGroupName.FormattingEnabled = True
        Me.CmbMedicineGroupName.Location = New System.Drawing.Point(189, 12)
        Me.CmbMedicineGroupName.Name = "CmbMedicineGroupName"
        Me.CmbMedicineGroupName.Size = New System.Drawing.Size(284, 26)
        Me.CmbMedicineGroupName.TabIndex = 0
        '
        'CmbMedicineName
        '
        Me.CmbMedicineName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbMedicineName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMedicineName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMedicineName.FormattingEnabled = True
        Me.CmbMedicineName.Location = New System.Drawing.Point(189, 39)
        Me.CmbMedicineName.Name = "CmbMedicineName"
        Me.CmbMedicineName.Size = New System.Drawing.Size(284, 26)
        Me.CmbMedicineName.TabIndex = 2
        '
        'CmbTimming4
        '
        Me.CmbTimming4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbTimming4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTimming4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTimming4.FormattingEnabled = True
        Me.CmbTimming4.Location = New System.Drawing.Point(743, 93)
        Me.CmbTimming4.Name = "CmbTimming4"
        Me.CmbTimming4.Size = New System.Drawing.Size(154, 26)
        Me.CmbTimming4.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(623, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 18)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "4."
        '
        'CmbTimming3
        '
        Me.CmbTimming3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbTimming3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTimming3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTimming3.FormattingEnabled = True
        Me.CmbTimming3.Location = New System.Drawing.Point(743, 66)
        Me.CmbTimming3.Name = "CmbTimming3"
        Me.CmbTimming3.Size = New System.Drawing.Size(154, 26)
        Me.CmbTimming3.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(623, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 18)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "3."
        '
        'CmbTimming2
        '
        Me.CmbTimming2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbTimming2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTimming2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTimming2.FormattingEnabled = True
        Me.CmbTimming2.Location = New System.Drawing.Point(743, 39)
        Me.CmbTimming2.Name = "CmbTimming2"
        Me.CmbTimming2.Size = New System.Drawing.Size(154, 26)
        Me.CmbTimming2.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(623, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 18)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "2."
        '
        'CmbTimming1
        '
        Me.CmbTimming1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbTimming1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTimming1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTimming1.FormattingEnabled = True
        Me.CmbTimming1.Location = New System.Drawing.Point(743, 12)
        Me.CmbTimming1.Name = "CmbTimming1"
        Me.CmbTimming1.Size = New System.Drawing.Size(154, 26)
        Me.CmbTimming1.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(559, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 18)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Timming:  1."
        '
        'CmbDays
        '
        Me.CmbDays.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbDays.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDays.FormattingEnabled = True
        Me.CmbDays.Location = New System.Drawing.Point(189, 66)
        Me.CmbDays.Name = "CmbDays"
        Me.CmbDays.Size = New System.Drawing.Size(154, 26)
        Me.CmbDays.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(29, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 18)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Days:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(29, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 18)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Medicine Group Name:"
        '
        'BtnReset
        '
        Me.BtnReset.BackgroundImage = My.Resources.Resources.clear
        Me.BtnReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnReset.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReset.Location = New System.Drawing.Point(841, 154)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(29, 29)
        Me.BtnReset.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.BtnReset, "Reset detail !")
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(869, 154)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(29, 29)
        Me.BtnClose.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close window !")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnEdit
        '
        Me.BtnEdit.Enabled = False
        Me.BtnEdit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEdit.Location = New System.Drawing.Point(657, 154)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(93, 29)
        Me.BtnEdit.TabIndex = 9
        Me.BtnEdit.Text = "&Edit"
        Me.ToolTip1.SetToolTip(Me.BtnEdit, "Edit Medicine detail !")
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Medicine Name:"
        '
        'BtnAdd
        '
        Me.BtnAdd.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.Location = New System.Drawing.Point(557, 154)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(101, 29)
        Me.BtnAdd.TabIndex = 8
        Me.BtnAdd.Text = "&Add"
        Me.ToolTip1.SetToolTip(Me.BtnAdd, "Save Record !")
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.DGVMedicineDetail)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 204)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(932, 304)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 500)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(932, 38)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(296, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(348, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Double Click on Medicine row for Edit Medicine detail !"
        '
        'LblMessage
        '
        Me.LblMessage.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.Blue
        Me.LblMessage.Location = New System.Drawing.Point(5, 5)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(932, 30)
        Me.LblMessage.TabIndex = 3
        Me.LblMessage.Text = "Desing Discharge Medicine Group"
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGVMedicineDetail
        '
        Me.DGVMedicineDetail.AllowUserToAddRows = False
        Me.DGVMedicineDetail.AllowUserToDeleteRows = False
        Me.DGVMedicineDetail.BackgroundColor = System.Drawing.Color.White
        Me.DGVMedicineDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVMedicineDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVMedicineDetail.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGVMedicineDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVMedicineDetail.Location = New System.Drawing.Point(3, 22)
        Me.DGVMedicineDetail.Name = "DGVMedicineDetail"
        Me.DGVMedicineDetail.ReadOnly = True
        Me.DGVMedicineDetail.RowHeadersVisible = False
        Me.DGVMedicineDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVMedicineDetail.Size = New System.Drawing.Size(926, 279)
        Me.DGVMedicineDetail.TabIndex = 0
        Me.DGVMedicineDetail.TabStop = False
        '
        'NUDLinkRC
        '
        Me.NUDLinkRC.Location = New System.Drawing.Point(189, 93)
        Me.NUDLinkRC.Name = "NUDLinkRC"
        Me.NUDLinkRC.Size = New System.Drawing.Size(154, 26)
        Me.NUDLinkRC.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 18)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Date Link Record Code:"
        '
        'LnkLblHind
        '
        Me.LnkLblHind.AutoSize = True
        Me.LnkLblHind.Location = New System.Drawing.Point(349, 96)
        Me.LnkLblHind.Name = "LnkLblHind"
        Me.LnkLblHind.Size = New System.Drawing.Size(34, 18)
        Me.LnkLblHind.TabIndex = 21
        Me.LnkLblHind.TabStop = True
        Me.LnkLblHind.Text = "Hint"
        '
        'DesignDischargeMedicineTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(939, 540)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DesignDischargeMedicineTemplate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NUDSequence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DGVMedicineDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDLinkRC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbDays As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbTimming4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbTimming3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbTimming2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbTimming1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbMedicineName As System.Windows.Forms.ComboBox
    Friend WithEvents CmbMedicineGroupName As System.Windows.Forms.ComboBox
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents NUDSequence As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DGVMedicineDetail As System.Windows.Forms.DataGridView
    Friend WithEvents NUDLinkRC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LnkLblHind As System.Windows.Forms.LinkLabel
End Class
