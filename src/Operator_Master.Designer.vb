<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Operator_Master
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Operator_Master))
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Cmb_GroupCode = New System.Windows.Forms.ComboBox
        Me.Txt_RePassword = New System.Windows.Forms.TextBox
        Me.Txt_Password = New System.Windows.Forms.TextBox
        Me.Cmb_Active = New System.Windows.Forms.ComboBox
        Me.Txt_OperatorName = New System.Windows.Forms.TextBox
        Me.Txt_OperatorCode = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GrpPassword = New System.Windows.Forms.GroupBox
        Me.BtnHide = New System.Windows.Forms.Button
        Me.BtnConnect = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtManageUserPassword = New System.Windows.Forms.TextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LblManageAllUser = New System.Windows.Forms.Label
        Me.LblDetail = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GrpPassword.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.No
        Me.Button6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(156, 11)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(78, 30)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "&Clear"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(79, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 30)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "&Edit "
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(2, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 30)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "&Add  "
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1, 302)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 17
        Me.DataGridView1.Size = New System.Drawing.Size(731, 86)
        Me.DataGridView1.TabIndex = 3
        Me.DataGridView1.TabStop = False
        Me.DataGridView1.Visible = False
        '
        'Cmb_GroupCode
        '
        Me.Cmb_GroupCode.BackColor = System.Drawing.SystemColors.Window
        Me.Cmb_GroupCode.Enabled = False
        Me.Cmb_GroupCode.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_GroupCode.FormattingEnabled = True
        Me.Cmb_GroupCode.Location = New System.Drawing.Point(293, 176)
        Me.Cmb_GroupCode.Name = "Cmb_GroupCode"
        Me.Cmb_GroupCode.Size = New System.Drawing.Size(312, 27)
        Me.Cmb_GroupCode.TabIndex = 3
        '
        'Txt_RePassword
        '
        Me.Txt_RePassword.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_RePassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_RePassword.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_RePassword.Location = New System.Drawing.Point(293, 143)
        Me.Txt_RePassword.MaxLength = 20
        Me.Txt_RePassword.Name = "Txt_RePassword"
        Me.Txt_RePassword.Size = New System.Drawing.Size(312, 27)
        Me.Txt_RePassword.TabIndex = 2
        Me.Txt_RePassword.UseSystemPasswordChar = True
        '
        'Txt_Password
        '
        Me.Txt_Password.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Password.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Password.Location = New System.Drawing.Point(293, 109)
        Me.Txt_Password.MaxLength = 20
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.Size = New System.Drawing.Size(312, 27)
        Me.Txt_Password.TabIndex = 1
        Me.Txt_Password.UseSystemPasswordChar = True
        '
        'Cmb_Active
        '
        Me.Cmb_Active.BackColor = System.Drawing.SystemColors.Window
        Me.Cmb_Active.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Active.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Active.FormattingEnabled = True
        Me.Cmb_Active.Items.AddRange(New Object() {"Y", "N"})
        Me.Cmb_Active.Location = New System.Drawing.Point(291, 211)
        Me.Cmb_Active.Name = "Cmb_Active"
        Me.Cmb_Active.Size = New System.Drawing.Size(314, 27)
        Me.Cmb_Active.TabIndex = 4
        '
        'Txt_OperatorName
        '
        Me.Txt_OperatorName.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_OperatorName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_OperatorName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OperatorName.Location = New System.Drawing.Point(293, 76)
        Me.Txt_OperatorName.MaxLength = 50
        Me.Txt_OperatorName.Name = "Txt_OperatorName"
        Me.Txt_OperatorName.Size = New System.Drawing.Size(312, 27)
        Me.Txt_OperatorName.TabIndex = 0
        '
        'Txt_OperatorCode
        '
        Me.Txt_OperatorCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_OperatorCode.Enabled = False
        Me.Txt_OperatorCode.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_OperatorCode.Location = New System.Drawing.Point(12, 40)
        Me.Txt_OperatorCode.Name = "Txt_OperatorCode"
        Me.Txt_OperatorCode.Size = New System.Drawing.Size(51, 25)
        Me.Txt_OperatorCode.TabIndex = 0
        Me.Txt_OperatorCode.Visible = False
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.No
        Me.Button4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(233, 11)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 30)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "E&xit"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.GrpPassword)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.LblManageAllUser)
        Me.GroupBox1.Controls.Add(Me.LblDetail)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Cmb_GroupCode)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Cmb_Active)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.Txt_RePassword)
        Me.GroupBox1.Controls.Add(Me.Txt_OperatorCode)
        Me.GroupBox1.Controls.Add(Me.Txt_OperatorName)
        Me.GroupBox1.Controls.Add(Me.Txt_Password)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(732, 392)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "User Account Setting"
        '
        'GrpPassword
        '
        Me.GrpPassword.Controls.Add(Me.BtnHide)
        Me.GrpPassword.Controls.Add(Me.BtnConnect)
        Me.GrpPassword.Controls.Add(Me.Label1)
        Me.GrpPassword.Controls.Add(Me.TxtManageUserPassword)
        Me.GrpPassword.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpPassword.Location = New System.Drawing.Point(114, 51)
        Me.GrpPassword.Name = "GrpPassword"
        Me.GrpPassword.Size = New System.Drawing.Size(492, 248)
        Me.GrpPassword.TabIndex = 5
        Me.GrpPassword.TabStop = False
        Me.GrpPassword.Visible = False
        '
        'BtnHide
        '
        Me.BtnHide.Cursor = System.Windows.Forms.Cursors.No
        Me.BtnHide.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHide.ForeColor = System.Drawing.Color.Black
        Me.BtnHide.Location = New System.Drawing.Point(326, 164)
        Me.BtnHide.Name = "BtnHide"
        Me.BtnHide.Size = New System.Drawing.Size(83, 30)
        Me.BtnHide.TabIndex = 15
        Me.BtnHide.Text = "Close"
        Me.BtnHide.UseVisualStyleBackColor = True
        '
        'BtnConnect
        '
        Me.BtnConnect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnConnect.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConnect.ForeColor = System.Drawing.Color.Black
        Me.BtnConnect.Location = New System.Drawing.Point(235, 164)
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.Size = New System.Drawing.Size(85, 30)
        Me.BtnConnect.TabIndex = 14
        Me.BtnConnect.Text = "Connect "
        Me.BtnConnect.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(80, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 19)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Enter Password:"
        '
        'TxtManageUserPassword
        '
        Me.TxtManageUserPassword.BackColor = System.Drawing.SystemColors.Window
        Me.TxtManageUserPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtManageUserPassword.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtManageUserPassword.Location = New System.Drawing.Point(235, 111)
        Me.TxtManageUserPassword.MaxLength = 20
        Me.TxtManageUserPassword.Name = "TxtManageUserPassword"
        Me.TxtManageUserPassword.Size = New System.Drawing.Size(230, 27)
        Me.TxtManageUserPassword.TabIndex = 12
        Me.TxtManageUserPassword.UseSystemPasswordChar = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Image = CType(resources.GetObject("LinkLabel1.Image"), System.Drawing.Image)
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.LinkLabel1.Location = New System.Drawing.Point(611, 260)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(115, 30)
        Me.LinkLabel1.TabIndex = 17
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Module Setting"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblManageAllUser
        '
        Me.LblManageAllUser.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblManageAllUser.ForeColor = System.Drawing.Color.Black
        Me.LblManageAllUser.Image = My.Resources.Resources.user_group
        Me.LblManageAllUser.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.LblManageAllUser.Location = New System.Drawing.Point(115, 247)
        Me.LblManageAllUser.Name = "LblManageAllUser"
        Me.LblManageAllUser.Size = New System.Drawing.Size(130, 43)
        Me.LblManageAllUser.TabIndex = 16
        Me.LblManageAllUser.Text = "Manage All User"
        Me.LblManageAllUser.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblDetail
        '
        Me.LblDetail.Image = My.Resources.Resources.Undo
        Me.LblDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblDetail.Location = New System.Drawing.Point(4, 264)
        Me.LblDetail.Name = "LblDetail"
        Me.LblDetail.Size = New System.Drawing.Size(104, 35)
        Me.LblDetail.TabIndex = 9
        Me.LblDetail.Text = "Show Detail"
        Me.LblDetail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Location = New System.Drawing.Point(291, 244)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(314, 46)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(190, 214)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 19)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Active:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(151, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 19)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Group Code:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(109, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 19)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "ReEnter Password:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(167, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 19)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Password:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Image = My.Resources.Resources.user_group
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label9.Location = New System.Drawing.Point(124, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 43)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "User Name:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Operator Code:"
        Me.Label5.Visible = False
        '
        'Operator_Master
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(732, 392)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.Name = "Operator_Master"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OPERATOR MASTER"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrpPassword.ResumeLayout(False)
        Me.GrpPassword.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Cmb_Active As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_OperatorName As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OperatorCode As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Txt_RePassword As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_GroupCode As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblDetail As System.Windows.Forms.Label
    Friend WithEvents LblManageAllUser As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GrpPassword As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtManageUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents BtnHide As System.Windows.Forms.Button
    Friend WithEvents BtnConnect As System.Windows.Forms.Button
End Class
