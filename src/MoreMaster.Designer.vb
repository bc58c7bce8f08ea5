<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MoreMaster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MoreMaster))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage_DistrictMaster = New System.Windows.Forms.TabPage
        Me.DGV_DISTRICT = New System.Windows.Forms.DataGridView
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LbDistrict = New System.Windows.Forms.ListBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.TxtCountryCode = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Txt_Country = New System.Windows.Forms.TextBox
        Me.Txt_State = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Cmb_DistrictActive = New System.Windows.Forms.ComboBox
        Me.Txt_District = New System.Windows.Forms.TextBox
        Me.Txt_DistrictCode = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage_GroupMaster = New System.Windows.Forms.TabPage
        Me.DGV_GROUP_MASTER = New System.Windows.Forms.DataGridView
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Txt_GroupValue = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Cmb_GroupActive = New System.Windows.Forms.ComboBox
        Me.Txt_GroupType = New System.Windows.Forms.TextBox
        Me.Txt_GroupCode = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPage_FamilyGroup = New System.Windows.Forms.TabPage
        Me.DGV_FAMILY = New System.Windows.Forms.DataGridView
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.CmbFamilyActive = New System.Windows.Forms.ComboBox
        Me.TxtFamilyGroupType = New System.Windows.Forms.TextBox
        Me.TxtFamilyCode = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TabPage_DonationCentre = New System.Windows.Forms.TabPage
        Me.DGV_DonationCentreMaster = New System.Windows.Forms.DataGridView
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Cmb_DonationActive = New System.Windows.Forms.ComboBox
        Me.TxtDonationCentre = New System.Windows.Forms.TextBox
        Me.TxtDonationCentreCode = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSDistrict = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSGroup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSFamily = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TSDonationCentre = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TabControl1.SuspendLayout()
        Me.TabPage_DistrictMaster.SuspendLayout()
        CType(Me.DGV_DISTRICT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPage_GroupMaster.SuspendLayout()
        CType(Me.DGV_GROUP_MASTER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.TabPage_FamilyGroup.SuspendLayout()
        CType(Me.DGV_FAMILY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        Me.TabPage_DonationCentre.SuspendLayout()
        CType(Me.DGV_DonationCentreMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage_DistrictMaster)
        Me.TabControl1.Controls.Add(Me.TabPage_GroupMaster)
        Me.TabControl1.Controls.Add(Me.TabPage_FamilyGroup)
        Me.TabControl1.Controls.Add(Me.TabPage_DonationCentre)
        Me.TabControl1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(131, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(752, 507)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage_DistrictMaster
        '
        Me.TabPage_DistrictMaster.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage_DistrictMaster.Controls.Add(Me.DGV_DISTRICT)
        Me.TabPage_DistrictMaster.Controls.Add(Me.Panel2)
        Me.TabPage_DistrictMaster.Location = New System.Drawing.Point(29, 4)
        Me.TabPage_DistrictMaster.Name = "TabPage_DistrictMaster"
        Me.TabPage_DistrictMaster.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_DistrictMaster.Size = New System.Drawing.Size(719, 499)
        Me.TabPage_DistrictMaster.TabIndex = 0
        Me.TabPage_DistrictMaster.Text = "District Master"
        Me.TabPage_DistrictMaster.UseVisualStyleBackColor = True
        '
        'DGV_DISTRICT
        '
        Me.DGV_DISTRICT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGV_DISTRICT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_DISTRICT.Location = New System.Drawing.Point(2, 210)
        Me.DGV_DISTRICT.Name = "DGV_DISTRICT"
        Me.DGV_DISTRICT.ReadOnly = True
        Me.DGV_DISTRICT.RowTemplate.Height = 22
        Me.DGV_DISTRICT.Size = New System.Drawing.Size(712, 284)
        Me.DGV_DISTRICT.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.LbDistrict)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.TxtCountryCode)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Txt_Country)
        Me.Panel2.Controls.Add(Me.Txt_State)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Cmb_DistrictActive)
        Me.Panel2.Controls.Add(Me.Txt_District)
        Me.Panel2.Controls.Add(Me.Txt_DistrictCode)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(2, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(712, 209)
        Me.Panel2.TabIndex = 3
        '
        'LbDistrict
        '
        Me.LbDistrict.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDistrict.FormattingEnabled = True
        Me.LbDistrict.ItemHeight = 15
        Me.LbDistrict.Location = New System.Drawing.Point(322, 63)
        Me.LbDistrict.Name = "LbDistrict"
        Me.LbDistrict.Size = New System.Drawing.Size(271, 139)
        Me.LbDistrict.TabIndex = 10
        Me.LbDistrict.Visible = False
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Enabled = False
        Me.Button5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(429, 170)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(107, 35)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "&Update"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(321, 170)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(107, 35)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "&Add  District"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TxtCountryCode
        '
        Me.TxtCountryCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCountryCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCountryCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCountryCode.Location = New System.Drawing.Point(322, 117)
        Me.TxtCountryCode.MaxLength = 10
        Me.TxtCountryCode.Name = "TxtCountryCode"
        Me.TxtCountryCode.Size = New System.Drawing.Size(271, 26)
        Me.TxtCountryCode.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(28, 116)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(123, 19)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "COUNTRY  CODE:"
        '
        'Txt_Country
        '
        Me.Txt_Country.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Country.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Country.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Country.Location = New System.Drawing.Point(322, 90)
        Me.Txt_Country.MaxLength = 50
        Me.Txt_Country.Name = "Txt_Country"
        Me.Txt_Country.Size = New System.Drawing.Size(271, 26)
        Me.Txt_Country.TabIndex = 2
        '
        'Txt_State
        '
        Me.Txt_State.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_State.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_State.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_State.Location = New System.Drawing.Point(322, 63)
        Me.Txt_State.MaxLength = 50
        Me.Txt_State.Name = "Txt_State"
        Me.Txt_State.Size = New System.Drawing.Size(271, 26)
        Me.Txt_State.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(65, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 19)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "COUNTRY  :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(90, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 19)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "STATE  :"
        '
        'Cmb_DistrictActive
        '
        Me.Cmb_DistrictActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DistrictActive.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_DistrictActive.FormattingEnabled = True
        Me.Cmb_DistrictActive.Items.AddRange(New Object() {"Y", "N"})
        Me.Cmb_DistrictActive.Location = New System.Drawing.Point(322, 143)
        Me.Cmb_DistrictActive.Name = "Cmb_DistrictActive"
        Me.Cmb_DistrictActive.Size = New System.Drawing.Size(140, 26)
        Me.Cmb_DistrictActive.TabIndex = 3
        '
        'Txt_District
        '
        Me.Txt_District.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_District.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_District.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_District.Location = New System.Drawing.Point(322, 37)
        Me.Txt_District.MaxLength = 50
        Me.Txt_District.Name = "Txt_District"
        Me.Txt_District.Size = New System.Drawing.Size(271, 26)
        Me.Txt_District.TabIndex = 0
        '
        'Txt_DistrictCode
        '
        Me.Txt_DistrictCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_DistrictCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_DistrictCode.Enabled = False
        Me.Txt_DistrictCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DistrictCode.Location = New System.Drawing.Point(322, 10)
        Me.Txt_DistrictCode.Name = "Txt_DistrictCode"
        Me.Txt_DistrictCode.Size = New System.Drawing.Size(271, 26)
        Me.Txt_DistrictCode.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(83, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 19)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "ACTIVE  :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(71, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "DISTRICT  :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(30, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "DISTRICT  CODE :"
        '
        'TabPage_GroupMaster
        '
        Me.TabPage_GroupMaster.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage_GroupMaster.Controls.Add(Me.DGV_GROUP_MASTER)
        Me.TabPage_GroupMaster.Controls.Add(Me.Panel12)
        Me.TabPage_GroupMaster.ForeColor = System.Drawing.Color.Black
        Me.TabPage_GroupMaster.Location = New System.Drawing.Point(29, 4)
        Me.TabPage_GroupMaster.Name = "TabPage_GroupMaster"
        Me.TabPage_GroupMaster.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_GroupMaster.Size = New System.Drawing.Size(719, 499)
        Me.TabPage_GroupMaster.TabIndex = 1
        Me.TabPage_GroupMaster.Text = "Group Master"
        Me.TabPage_GroupMaster.UseVisualStyleBackColor = True
        '
        'DGV_GROUP_MASTER
        '
        Me.DGV_GROUP_MASTER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_GROUP_MASTER.Location = New System.Drawing.Point(26, 181)
        Me.DGV_GROUP_MASTER.Name = "DGV_GROUP_MASTER"
        Me.DGV_GROUP_MASTER.ReadOnly = True
        Me.DGV_GROUP_MASTER.Size = New System.Drawing.Size(641, 308)
        Me.DGV_GROUP_MASTER.TabIndex = 3
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Button7)
        Me.Panel12.Controls.Add(Me.Button8)
        Me.Panel12.Controls.Add(Me.Txt_GroupValue)
        Me.Panel12.Controls.Add(Me.Label9)
        Me.Panel12.Controls.Add(Me.Cmb_GroupActive)
        Me.Panel12.Controls.Add(Me.Txt_GroupType)
        Me.Panel12.Controls.Add(Me.Txt_GroupCode)
        Me.Panel12.Controls.Add(Me.Label10)
        Me.Panel12.Controls.Add(Me.Label11)
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Location = New System.Drawing.Point(26, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(641, 179)
        Me.Panel12.TabIndex = 3
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Enabled = False
        Me.Button7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(430, 141)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(107, 35)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "&Update"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(321, 141)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(107, 35)
        Me.Button8.TabIndex = 3
        Me.Button8.Text = "&Add  Group"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Txt_GroupValue
        '
        Me.Txt_GroupValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_GroupValue.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_GroupValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_GroupValue.Location = New System.Drawing.Point(322, 80)
        Me.Txt_GroupValue.MaxLength = 10
        Me.Txt_GroupValue.Name = "Txt_GroupValue"
        Me.Txt_GroupValue.Size = New System.Drawing.Size(271, 26)
        Me.Txt_GroupValue.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(54, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 19)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "GROUP VALUE  :"
        '
        'Cmb_GroupActive
        '
        Me.Cmb_GroupActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GroupActive.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_GroupActive.FormattingEnabled = True
        Me.Cmb_GroupActive.Items.AddRange(New Object() {"Y", "N"})
        Me.Cmb_GroupActive.Location = New System.Drawing.Point(322, 112)
        Me.Cmb_GroupActive.Name = "Cmb_GroupActive"
        Me.Cmb_GroupActive.Size = New System.Drawing.Size(140, 26)
        Me.Cmb_GroupActive.TabIndex = 2
        '
        'Txt_GroupType
        '
        Me.Txt_GroupType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_GroupType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_GroupType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_GroupType.Location = New System.Drawing.Point(322, 46)
        Me.Txt_GroupType.MaxLength = 50
        Me.Txt_GroupType.Name = "Txt_GroupType"
        Me.Txt_GroupType.Size = New System.Drawing.Size(271, 26)
        Me.Txt_GroupType.TabIndex = 0
        '
        'Txt_GroupCode
        '
        Me.Txt_GroupCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_GroupCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_GroupCode.Enabled = False
        Me.Txt_GroupCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_GroupCode.Location = New System.Drawing.Point(322, 10)
        Me.Txt_GroupCode.Name = "Txt_GroupCode"
        Me.Txt_GroupCode.Size = New System.Drawing.Size(271, 26)
        Me.Txt_GroupCode.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(103, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 19)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "ACTIVE  :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(64, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 19)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "GROUP TYPE  :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(60, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 19)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "GROUP  CODE :"
        '
        'TabPage_FamilyGroup
        '
        Me.TabPage_FamilyGroup.Controls.Add(Me.DGV_FAMILY)
        Me.TabPage_FamilyGroup.Controls.Add(Me.Panel18)
        Me.TabPage_FamilyGroup.Location = New System.Drawing.Point(29, 4)
        Me.TabPage_FamilyGroup.Name = "TabPage_FamilyGroup"
        Me.TabPage_FamilyGroup.Size = New System.Drawing.Size(719, 499)
        Me.TabPage_FamilyGroup.TabIndex = 2
        Me.TabPage_FamilyGroup.Text = "Family Group Master"
        Me.TabPage_FamilyGroup.UseVisualStyleBackColor = True
        '
        'DGV_FAMILY
        '
        Me.DGV_FAMILY.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_FAMILY.Location = New System.Drawing.Point(27, 225)
        Me.DGV_FAMILY.Name = "DGV_FAMILY"
        Me.DGV_FAMILY.ReadOnly = True
        Me.DGV_FAMILY.Size = New System.Drawing.Size(665, 216)
        Me.DGV_FAMILY.TabIndex = 3
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Button11)
        Me.Panel18.Controls.Add(Me.Button12)
        Me.Panel18.Controls.Add(Me.CmbFamilyActive)
        Me.Panel18.Controls.Add(Me.TxtFamilyGroupType)
        Me.Panel18.Controls.Add(Me.TxtFamilyCode)
        Me.Panel18.Controls.Add(Me.Label14)
        Me.Panel18.Controls.Add(Me.Label15)
        Me.Panel18.Controls.Add(Me.Label16)
        Me.Panel18.Location = New System.Drawing.Point(27, 50)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(665, 169)
        Me.Panel18.TabIndex = 3
        '
        'Button11
        '
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(360, 130)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(89, 34)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "&Update"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(263, 130)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(91, 34)
        Me.Button12.TabIndex = 3
        Me.Button12.Text = "&Add  Family"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'CmbFamilyActive
        '
        Me.CmbFamilyActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFamilyActive.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFamilyActive.FormattingEnabled = True
        Me.CmbFamilyActive.Items.AddRange(New Object() {"Y", "N"})
        Me.CmbFamilyActive.Location = New System.Drawing.Point(263, 98)
        Me.CmbFamilyActive.Name = "CmbFamilyActive"
        Me.CmbFamilyActive.Size = New System.Drawing.Size(140, 26)
        Me.CmbFamilyActive.TabIndex = 2
        '
        'TxtFamilyGroupType
        '
        Me.TxtFamilyGroupType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFamilyGroupType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFamilyGroupType.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFamilyGroupType.Location = New System.Drawing.Point(263, 55)
        Me.TxtFamilyGroupType.MaxLength = 50
        Me.TxtFamilyGroupType.Name = "TxtFamilyGroupType"
        Me.TxtFamilyGroupType.Size = New System.Drawing.Size(271, 26)
        Me.TxtFamilyGroupType.TabIndex = 0
        '
        'TxtFamilyCode
        '
        Me.TxtFamilyCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFamilyCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFamilyCode.Enabled = False
        Me.TxtFamilyCode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFamilyCode.Location = New System.Drawing.Point(263, 15)
        Me.TxtFamilyCode.Name = "TxtFamilyCode"
        Me.TxtFamilyCode.Size = New System.Drawing.Size(271, 26)
        Me.TxtFamilyCode.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(121, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 19)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "ACTIVE  :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(30, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(159, 19)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "FAMILY GROUP TYPE  :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(131, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 19)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = " CODE :"
        '
        'TabPage_DonationCentre
        '
        Me.TabPage_DonationCentre.Controls.Add(Me.DGV_DonationCentreMaster)
        Me.TabPage_DonationCentre.Controls.Add(Me.Panel24)
        Me.TabPage_DonationCentre.Location = New System.Drawing.Point(29, 4)
        Me.TabPage_DonationCentre.Name = "TabPage_DonationCentre"
        Me.TabPage_DonationCentre.Size = New System.Drawing.Size(719, 499)
        Me.TabPage_DonationCentre.TabIndex = 3
        Me.TabPage_DonationCentre.Text = "Donation Centre"
        Me.TabPage_DonationCentre.UseVisualStyleBackColor = True
        '
        'DGV_DonationCentreMaster
        '
        Me.DGV_DonationCentreMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_DonationCentreMaster.Location = New System.Drawing.Point(27, 236)
        Me.DGV_DonationCentreMaster.Name = "DGV_DonationCentreMaster"
        Me.DGV_DonationCentreMaster.ReadOnly = True
        Me.DGV_DonationCentreMaster.Size = New System.Drawing.Size(662, 236)
        Me.DGV_DonationCentreMaster.TabIndex = 3
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Button14)
        Me.Panel24.Controls.Add(Me.Button15)
        Me.Panel24.Controls.Add(Me.Cmb_DonationActive)
        Me.Panel24.Controls.Add(Me.TxtDonationCentre)
        Me.Panel24.Controls.Add(Me.TxtDonationCentreCode)
        Me.Panel24.Controls.Add(Me.Label17)
        Me.Panel24.Controls.Add(Me.Label18)
        Me.Panel24.Controls.Add(Me.Label19)
        Me.Panel24.Location = New System.Drawing.Point(27, 57)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(662, 173)
        Me.Panel24.TabIndex = 3
        '
        'Button14
        '
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.Enabled = False
        Me.Button14.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Location = New System.Drawing.Point(419, 130)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(89, 35)
        Me.Button14.TabIndex = 4
        Me.Button14.Text = "&Update"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(322, 130)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(91, 38)
        Me.Button15.TabIndex = 3
        Me.Button15.Text = "&Add"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Cmb_DonationActive
        '
        Me.Cmb_DonationActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DonationActive.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_DonationActive.FormattingEnabled = True
        Me.Cmb_DonationActive.Items.AddRange(New Object() {"Y", "N"})
        Me.Cmb_DonationActive.Location = New System.Drawing.Point(322, 98)
        Me.Cmb_DonationActive.Name = "Cmb_DonationActive"
        Me.Cmb_DonationActive.Size = New System.Drawing.Size(140, 27)
        Me.Cmb_DonationActive.TabIndex = 2
        '
        'TxtDonationCentre
        '
        Me.TxtDonationCentre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDonationCentre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDonationCentre.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDonationCentre.Location = New System.Drawing.Point(322, 55)
        Me.TxtDonationCentre.MaxLength = 25
        Me.TxtDonationCentre.Name = "TxtDonationCentre"
        Me.TxtDonationCentre.Size = New System.Drawing.Size(271, 27)
        Me.TxtDonationCentre.TabIndex = 1
        '
        'TxtDonationCentreCode
        '
        Me.TxtDonationCentreCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDonationCentreCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDonationCentreCode.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDonationCentreCode.Location = New System.Drawing.Point(322, 15)
        Me.TxtDonationCentreCode.MaxLength = 10
        Me.TxtDonationCentreCode.Name = "TxtDonationCentreCode"
        Me.TxtDonationCentreCode.Size = New System.Drawing.Size(271, 27)
        Me.TxtDonationCentreCode.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(114, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 19)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "ACTIVE  :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(30, 57)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(152, 19)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "DONATION CENTRE  :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(68, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(114, 19)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "CENTRE  CODE :"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TSDistrict, Me.ToolStripSeparator2, Me.TSGroup, Me.ToolStripSeparator3, Me.TSFamily, Me.ToolStripSeparator4, Me.TSDonationCentre, Me.ToolStripSeparator5, Me.TSClose, Me.ToolStripSeparator6})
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
        'TSDistrict
        '
        Me.TSDistrict.AutoSize = False
        Me.TSDistrict.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSDistrict.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSDistrict.Image = CType(resources.GetObject("TSDistrict.Image"), System.Drawing.Image)
        Me.TSDistrict.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSDistrict.Name = "TSDistrict"
        Me.TSDistrict.Size = New System.Drawing.Size(203, 40)
        Me.TSDistrict.Text = "&District Master"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(203, 20)
        '
        'TSGroup
        '
        Me.TSGroup.AutoSize = False
        Me.TSGroup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSGroup.Image = CType(resources.GetObject("TSGroup.Image"), System.Drawing.Image)
        Me.TSGroup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSGroup.Name = "TSGroup"
        Me.TSGroup.Size = New System.Drawing.Size(203, 40)
        Me.TSGroup.Text = "&Group Master"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.AutoSize = False
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(203, 20)
        '
        'TSFamily
        '
        Me.TSFamily.AutoSize = False
        Me.TSFamily.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSFamily.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSFamily.Image = CType(resources.GetObject("TSFamily.Image"), System.Drawing.Image)
        Me.TSFamily.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSFamily.Name = "TSFamily"
        Me.TSFamily.Size = New System.Drawing.Size(203, 40)
        Me.TSFamily.Text = "&Family Group"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.AutoSize = False
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(203, 20)
        '
        'TSDonationCentre
        '
        Me.TSDonationCentre.AutoSize = False
        Me.TSDonationCentre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSDonationCentre.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSDonationCentre.Image = CType(resources.GetObject("TSDonationCentre.Image"), System.Drawing.Image)
        Me.TSDonationCentre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSDonationCentre.Name = "TSDonationCentre"
        Me.TSDonationCentre.Size = New System.Drawing.Size(203, 40)
        Me.TSDonationCentre.Text = "D&onation Centre"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(203, 20)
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
        'MoreMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(883, 507)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "MoreMaster"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "                                                                                                                         DISTRICT MASTER"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_DistrictMaster.ResumeLayout(False)
        CType(Me.DGV_DISTRICT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage_GroupMaster.ResumeLayout(False)
        CType(Me.DGV_GROUP_MASTER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.TabPage_FamilyGroup.ResumeLayout(False)
        CType(Me.DGV_FAMILY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabPage_DonationCentre.ResumeLayout(False)
        CType(Me.DGV_DonationCentreMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_DistrictMaster As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_GroupMaster As System.Windows.Forms.TabPage
    Friend WithEvents DGV_DISTRICT As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_DistrictActive As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_District As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DistrictCode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Country As System.Windows.Forms.TextBox
    Friend WithEvents Txt_State As System.Windows.Forms.TextBox
    Friend WithEvents DGV_GROUP_MASTER As System.Windows.Forms.DataGridView
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Txt_GroupValue As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cmb_GroupActive As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_GroupType As System.Windows.Forms.TextBox
    Friend WithEvents Txt_GroupCode As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPage_FamilyGroup As System.Windows.Forms.TabPage
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents DGV_FAMILY As System.Windows.Forms.DataGridView
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents CmbFamilyActive As System.Windows.Forms.ComboBox
    Friend WithEvents TxtFamilyGroupType As System.Windows.Forms.TextBox
    Friend WithEvents TxtFamilyCode As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtCountryCode As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabPage_DonationCentre As System.Windows.Forms.TabPage
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents DGV_DonationCentreMaster As System.Windows.Forms.DataGridView
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_DonationActive As System.Windows.Forms.ComboBox
    Friend WithEvents TxtDonationCentre As System.Windows.Forms.TextBox
    Friend WithEvents TxtDonationCentreCode As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSDistrict As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSGroup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSFamily As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSDonationCentre As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents LbDistrict As System.Windows.Forms.ListBox
End Class
