<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WardPanel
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmbToiletType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbFloor = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblProcess = New System.Windows.Forms.Label()
        Me.CmbRoomNo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbRoomType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DGVWardDetail = New System.Windows.Forms.DataGridView()
        Me.ColRoomType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFloor = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColToiletType = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColPatientType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPackage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColWardType = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblTotalRoom = New System.Windows.Forms.Label()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DGVWardDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblMessage
        '
        Me.LblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblMessage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.Blue
        Me.LblMessage.Location = New System.Drawing.Point(11, 26)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(867, 30)
        Me.LblMessage.TabIndex = 0
        Me.LblMessage.Text = "WARD PANEL"
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 35)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(866, 454)
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(858, 428)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.CmbToiletType)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CmbFloor)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.LblProcess)
        Me.GroupBox1.Controls.Add(Me.CmbRoomNo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CmbRoomType)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.BtnExit)
        Me.GroupBox1.Controls.Add(Me.BtnSubmit)
        Me.GroupBox1.Location = New System.Drawing.Point(233, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 268)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'CmbToiletType
        '
        Me.CmbToiletType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbToiletType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbToiletType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbToiletType.FormattingEnabled = True
        Me.CmbToiletType.Location = New System.Drawing.Point(130, 153)
        Me.CmbToiletType.Name = "CmbToiletType"
        Me.CmbToiletType.Size = New System.Drawing.Size(236, 27)
        Me.CmbToiletType.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 19)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Toilet Type:"
        '
        'CmbFloor
        '
        Me.CmbFloor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbFloor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFloor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFloor.FormattingEnabled = True
        Me.CmbFloor.Location = New System.Drawing.Point(130, 113)
        Me.CmbFloor.Name = "CmbFloor"
        Me.CmbFloor.Size = New System.Drawing.Size(236, 27)
        Me.CmbFloor.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(70, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 19)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Floor:"
        '
        'LblProcess
        '
        Me.LblProcess.AutoSize = True
        Me.LblProcess.ForeColor = System.Drawing.Color.Red
        Me.LblProcess.Location = New System.Drawing.Point(126, 192)
        Me.LblProcess.Name = "LblProcess"
        Me.LblProcess.Size = New System.Drawing.Size(95, 19)
        Me.LblProcess.TabIndex = 35
        Me.LblProcess.Text = "Processing ..."
        Me.LblProcess.Visible = False
        '
        'CmbRoomNo
        '
        Me.CmbRoomNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRoomNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRoomNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRoomNo.FormattingEnabled = True
        Me.CmbRoomNo.Location = New System.Drawing.Point(130, 76)
        Me.CmbRoomNo.Name = "CmbRoomNo"
        Me.CmbRoomNo.Size = New System.Drawing.Size(236, 27)
        Me.CmbRoomNo.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(55, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 19)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Bed No:"
        '
        'CmbRoomType
        '
        Me.CmbRoomType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbRoomType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRoomType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRoomType.FormattingEnabled = True
        Me.CmbRoomType.Location = New System.Drawing.Point(130, 36)
        Me.CmbRoomType.Name = "CmbRoomType"
        Me.CmbRoomType.Size = New System.Drawing.Size(236, 27)
        Me.CmbRoomType.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 19)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Room Type:"
        '
        'BtnExit
        '
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.Location = New System.Drawing.Point(214, 222)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(85, 30)
        Me.BtnExit.TabIndex = 5
        Me.BtnExit.Text = "&Close"
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Exit from Ward Panel")
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Location = New System.Drawing.Point(130, 222)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(85, 30)
        Me.BtnSubmit.TabIndex = 4
        Me.BtnSubmit.Text = "Submit"
        Me.ToolTip1.SetToolTip(Me.BtnSubmit, "Get Room Detail")
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DGVWardDetail)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(766, 428)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DGVWardDetail
        '
        Me.DGVWardDetail.AllowUserToAddRows = False
        Me.DGVWardDetail.AllowUserToDeleteRows = False
        Me.DGVWardDetail.AllowUserToResizeRows = False
        Me.DGVWardDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVWardDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVWardDetail.BackgroundColor = System.Drawing.Color.White
        Me.DGVWardDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVWardDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColRoomType, Me.ColRoomNo, Me.ColFloor, Me.ColToiletType, Me.ColPatientType, Me.ColPackage, Me.ColWardType, Me.ColActive})
        Me.DGVWardDetail.Location = New System.Drawing.Point(3, 3)
        Me.DGVWardDetail.Name = "DGVWardDetail"
        Me.DGVWardDetail.RowHeadersVisible = False
        Me.DGVWardDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGVWardDetail.Size = New System.Drawing.Size(760, 383)
        Me.DGVWardDetail.TabIndex = 6
        '
        'ColRoomType
        '
        Me.ColRoomType.HeaderText = "Room Type"
        Me.ColRoomType.Name = "ColRoomType"
        Me.ColRoomType.ReadOnly = True
        Me.ColRoomType.Width = 105
        '
        'ColRoomNo
        '
        Me.ColRoomNo.HeaderText = "Room No"
        Me.ColRoomNo.Name = "ColRoomNo"
        Me.ColRoomNo.ReadOnly = True
        Me.ColRoomNo.Width = 93
        '
        'ColFloor
        '
        Me.ColFloor.HeaderText = "Floor"
        Me.ColFloor.Name = "ColFloor"
        Me.ColFloor.Width = 47
        '
        'ColToiletType
        '
        Me.ColToiletType.HeaderText = "Toilet Type"
        Me.ColToiletType.Name = "ColToiletType"
        Me.ColToiletType.Width = 85
        '
        'ColPatientType
        '
        Me.ColPatientType.HeaderText = "Patient Type"
        Me.ColPatientType.MaxInputLength = 10
        Me.ColPatientType.Name = "ColPatientType"
        Me.ColPatientType.Width = 114
        '
        'ColPackage
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColPackage.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColPackage.HeaderText = "Package"
        Me.ColPackage.MaxInputLength = 7
        Me.ColPackage.Name = "ColPackage"
        Me.ColPackage.Width = 88
        '
        'ColWardType
        '
        Me.ColWardType.HeaderText = "Male/Female"
        Me.ColWardType.Items.AddRange(New Object() {"", "MALE", "FEMALE"})
        Me.ColWardType.Name = "ColWardType"
        Me.ColWardType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColWardType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColWardType.Width = 120
        '
        'ColActive
        '
        Me.ColActive.HeaderText = "Active"
        Me.ColActive.Name = "ColActive"
        Me.ColActive.Width = 55
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblTotalRoom)
        Me.GroupBox2.Controls.Add(Me.BtnBack)
        Me.GroupBox2.Controls.Add(Me.BtnClose)
        Me.GroupBox2.Controls.Add(Me.BtnSave)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(3, 377)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(760, 48)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'LblTotalRoom
        '
        Me.LblTotalRoom.AutoSize = True
        Me.LblTotalRoom.ForeColor = System.Drawing.Color.Blue
        Me.LblTotalRoom.Location = New System.Drawing.Point(3, 21)
        Me.LblTotalRoom.Name = "LblTotalRoom"
        Me.LblTotalRoom.Size = New System.Drawing.Size(98, 19)
        Me.LblTotalRoom.TabIndex = 12
        Me.LblTotalRoom.Text = "Total Room: 0"
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnBack.BackgroundImage = My.Resources.Resources.Back
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBack.Location = New System.Drawing.Point(364, 15)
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
        Me.BtnClose.Location = New System.Drawing.Point(393, 15)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(30, 30)
        Me.BtnClose.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Exit")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnSave.BackgroundImage = My.Resources.Resources.saveHS
        Me.BtnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnSave.Location = New System.Drawing.Point(335, 15)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(30, 30)
        Me.BtnSave.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.BtnSave, "Save Ward Update")
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'WardPanel
        '
        Me.AcceptButton = Me.BtnSubmit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(890, 513)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "WardPanel"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DGVWardDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents DGVWardDetail As System.Windows.Forms.DataGridView
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CmbRoomNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbRoomType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblTotalRoom As System.Windows.Forms.Label
    Friend WithEvents ColRoomType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRoomNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFloor As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColToiletType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColPatientType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColWardType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LblProcess As System.Windows.Forms.Label
    Friend WithEvents CmbToiletType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbFloor As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
