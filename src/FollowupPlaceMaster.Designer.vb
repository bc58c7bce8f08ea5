<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FollowupPlaceMaster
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
        Me.BtnReset = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnEdit = New System.Windows.Forms.Button
        Me.CmbActive = New System.Windows.Forms.ComboBox
        Me.TxtFollowupPlace = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.TxtPlaceCode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DGVFollowupPlaceDetail = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ChkSunday = New System.Windows.Forms.CheckBox
        Me.ChkMonday = New System.Windows.Forms.CheckBox
        Me.ChkTuesday = New System.Windows.Forms.CheckBox
        Me.ChkWednesday = New System.Windows.Forms.CheckBox
        Me.ChkThursday = New System.Windows.Forms.CheckBox
        Me.ChkSaturday = New System.Windows.Forms.CheckBox
        Me.ChkFriday = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DGVFollowupPlaceDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkSaturday)
        Me.GroupBox1.Controls.Add(Me.ChkFriday)
        Me.GroupBox1.Controls.Add(Me.ChkThursday)
        Me.GroupBox1.Controls.Add(Me.ChkWednesday)
        Me.GroupBox1.Controls.Add(Me.ChkTuesday)
        Me.GroupBox1.Controls.Add(Me.ChkMonday)
        Me.GroupBox1.Controls.Add(Me.ChkSunday)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BtnReset)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnEdit)
        Me.GroupBox1.Controls.Add(Me.CmbActive)
        Me.GroupBox1.Controls.Add(Me.TxtFollowupPlace)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.BtnAdd)
        Me.GroupBox1.Controls.Add(Me.TxtPlaceCode)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(11, -6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(833, 153)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'BtnReset
        '
        Me.BtnReset.BackgroundImage = My.Resources.Resources.clear
        Me.BtnReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnReset.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReset.Location = New System.Drawing.Point(518, 121)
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
        Me.BtnClose.Location = New System.Drawing.Point(546, 121)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(29, 29)
        Me.BtnClose.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close Medicine Master !")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnEdit
        '
        Me.BtnEdit.Enabled = False
        Me.BtnEdit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEdit.Location = New System.Drawing.Point(426, 121)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(93, 29)
        Me.BtnEdit.TabIndex = 10
        Me.BtnEdit.Text = "&Edit"
        Me.ToolTip1.SetToolTip(Me.BtnEdit, "Edit Follow-up detail !")
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'CmbActive
        '
        Me.CmbActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbActive.FormattingEnabled = True
        Me.CmbActive.Items.AddRange(New Object() {"Y", "N"})
        Me.CmbActive.Location = New System.Drawing.Point(327, 94)
        Me.CmbActive.Name = "CmbActive"
        Me.CmbActive.Size = New System.Drawing.Size(121, 26)
        Me.CmbActive.TabIndex = 8
        '
        'TxtFollowupPlace
        '
        Me.TxtFollowupPlace.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFollowupPlace.Location = New System.Drawing.Point(327, 41)
        Me.TxtFollowupPlace.MaxLength = 50
        Me.TxtFollowupPlace.Name = "TxtFollowupPlace"
        Me.TxtFollowupPlace.Size = New System.Drawing.Size(249, 26)
        Me.TxtFollowupPlace.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(141, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Active:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(141, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "follow-up Place:"
        '
        'BtnAdd
        '
        Me.BtnAdd.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.Location = New System.Drawing.Point(326, 121)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(101, 29)
        Me.BtnAdd.TabIndex = 9
        Me.BtnAdd.Text = "&Add"
        Me.ToolTip1.SetToolTip(Me.BtnAdd, "Add Follow-up Place !")
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'TxtPlaceCode
        '
        Me.TxtPlaceCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPlaceCode.Enabled = False
        Me.TxtPlaceCode.Location = New System.Drawing.Point(327, 13)
        Me.TxtPlaceCode.MaxLength = 50
        Me.TxtPlaceCode.Name = "TxtPlaceCode"
        Me.TxtPlaceCode.Size = New System.Drawing.Size(249, 26)
        Me.TxtPlaceCode.TabIndex = 1
        Me.TxtPlaceCode.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(141, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Place Code:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DGVFollowupPlaceDetail)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(11, 140)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(833, 286)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'DGVFollowupPlaceDetail
        '
        Me.DGVFollowupPlaceDetail.AllowUserToAddRows = False
        Me.DGVFollowupPlaceDetail.AllowUserToDeleteRows = False
        Me.DGVFollowupPlaceDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVFollowupPlaceDetail.BackgroundColor = System.Drawing.Color.White
        Me.DGVFollowupPlaceDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVFollowupPlaceDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVFollowupPlaceDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVFollowupPlaceDetail.Location = New System.Drawing.Point(3, 22)
        Me.DGVFollowupPlaceDetail.Name = "DGVFollowupPlaceDetail"
        Me.DGVFollowupPlaceDetail.ReadOnly = True
        Me.DGVFollowupPlaceDetail.RowHeadersVisible = False
        Me.DGVFollowupPlaceDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVFollowupPlaceDetail.Size = New System.Drawing.Size(827, 261)
        Me.DGVFollowupPlaceDetail.TabIndex = 0
        Me.DGVFollowupPlaceDetail.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(11, 419)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(833, 38)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(181, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(465, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Double Click on follow-up Place detail row for Edit follow-up Place detail !"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(141, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Open in Days:"
        '
        'ChkSunday
        '
        Me.ChkSunday.AutoSize = True
        Me.ChkSunday.Location = New System.Drawing.Point(327, 70)
        Me.ChkSunday.Name = "ChkSunday"
        Me.ChkSunday.Size = New System.Drawing.Size(50, 22)
        Me.ChkSunday.TabIndex = 1
        Me.ChkSunday.Text = "Sun"
        Me.ChkSunday.UseVisualStyleBackColor = True
        '
        'ChkMonday
        '
        Me.ChkMonday.AutoSize = True
        Me.ChkMonday.Location = New System.Drawing.Point(374, 70)
        Me.ChkMonday.Name = "ChkMonday"
        Me.ChkMonday.Size = New System.Drawing.Size(55, 22)
        Me.ChkMonday.TabIndex = 2
        Me.ChkMonday.Text = "Mon"
        Me.ChkMonday.UseVisualStyleBackColor = True
        '
        'ChkTuesday
        '
        Me.ChkTuesday.AutoSize = True
        Me.ChkTuesday.Location = New System.Drawing.Point(426, 70)
        Me.ChkTuesday.Name = "ChkTuesday"
        Me.ChkTuesday.Size = New System.Drawing.Size(49, 22)
        Me.ChkTuesday.TabIndex = 3
        Me.ChkTuesday.Text = "Tue"
        Me.ChkTuesday.UseVisualStyleBackColor = True
        '
        'ChkWednesday
        '
        Me.ChkWednesday.AutoSize = True
        Me.ChkWednesday.Location = New System.Drawing.Point(473, 70)
        Me.ChkWednesday.Name = "ChkWednesday"
        Me.ChkWednesday.Size = New System.Drawing.Size(55, 22)
        Me.ChkWednesday.TabIndex = 4
        Me.ChkWednesday.Text = "Wed"
        Me.ChkWednesday.UseVisualStyleBackColor = True
        '
        'ChkThursday
        '
        Me.ChkThursday.AutoSize = True
        Me.ChkThursday.Location = New System.Drawing.Point(526, 70)
        Me.ChkThursday.Name = "ChkThursday"
        Me.ChkThursday.Size = New System.Drawing.Size(50, 22)
        Me.ChkThursday.TabIndex = 5
        Me.ChkThursday.Text = "Thu"
        Me.ChkThursday.UseVisualStyleBackColor = True
        '
        'ChkSaturday
        '
        Me.ChkSaturday.AutoSize = True
        Me.ChkSaturday.Location = New System.Drawing.Point(620, 70)
        Me.ChkSaturday.Name = "ChkSaturday"
        Me.ChkSaturday.Size = New System.Drawing.Size(46, 22)
        Me.ChkSaturday.TabIndex = 7
        Me.ChkSaturday.Text = "Sat"
        Me.ChkSaturday.UseVisualStyleBackColor = True
        '
        'ChkFriday
        '
        Me.ChkFriday.AutoSize = True
        Me.ChkFriday.Location = New System.Drawing.Point(574, 70)
        Me.ChkFriday.Name = "ChkFriday"
        Me.ChkFriday.Size = New System.Drawing.Size(43, 22)
        Me.ChkFriday.TabIndex = 6
        Me.ChkFriday.Text = "Fri"
        Me.ChkFriday.UseVisualStyleBackColor = True
        '
        'FollowupPlaceMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(856, 460)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FollowupPlaceMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FOLLOW-UP PLACE MASTER"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DGVFollowupPlaceDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DGVFollowupPlaceDetail As System.Windows.Forms.DataGridView
    Friend WithEvents TxtFollowupPlace As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents TxtPlaceCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbActive As System.Windows.Forms.ComboBox
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents ChkSunday As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ChkSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFriday As System.Windows.Forms.CheckBox
    Friend WithEvents ChkThursday As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMonday As System.Windows.Forms.CheckBox
End Class
