<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateMemberDetail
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TxtMembershipNo = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtMemberSurname = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnEnroll = New System.Windows.Forms.Button
        Me.LnkLblAddCategory = New System.Windows.Forms.LinkLabel
        Me.MTxtCellNo = New System.Windows.Forms.MaskedTextBox
        Me.TxtEmailID = New System.Windows.Forms.TextBox
        Me.CmbMembershipCategory = New System.Windows.Forms.ComboBox
        Me.TxtMemberName = New System.Windows.Forms.TextBox
        Me.CmbMemberTitle = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.BtnSearch = New System.Windows.Forms.Button
        Me.TxtSearchValue = New System.Windows.Forms.TextBox
        Me.LblHideGroupbox = New System.Windows.Forms.Label
        Me.BtnClose = New System.Windows.Forms.Button
        Me.LblSearchPanel = New System.Windows.Forms.Label
        Me.GrbUpdate = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.PnlHint = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.OvalShape4 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.OvalShape1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.Label19 = New System.Windows.Forms.Label
        Me.CmbMembership = New System.Windows.Forms.ComboBox
        Me.RDBSearchOff = New System.Windows.Forms.RadioButton
        Me.RDBSearchOn = New System.Windows.Forms.RadioButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.CmbSearchBy = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GrbSearchedRecord = New System.Windows.Forms.GroupBox
        Me.LblMessage = New System.Windows.Forms.Label
        Me.GrbSelectRecordDetail = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GrbUpdate.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.PnlHint.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbSearchedRecord.SuspendLayout()
        Me.GrbSelectRecordDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(70, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 41)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(213, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Update Existing Member Detail"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox2.Controls.Add(Me.TxtMembershipNo)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TxtMemberSurname)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.LnkLblAddCategory)
        Me.GroupBox2.Controls.Add(Me.MTxtCellNo)
        Me.GroupBox2.Controls.Add(Me.TxtEmailID)
        Me.GroupBox2.Controls.Add(Me.CmbMembershipCategory)
        Me.GroupBox2.Controls.Add(Me.TxtMemberName)
        Me.GroupBox2.Controls.Add(Me.CmbMemberTitle)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(70, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 327)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'TxtMembershipNo
        '
        Me.TxtMembershipNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMembershipNo.Location = New System.Drawing.Point(217, 171)
        Me.TxtMembershipNo.MaxLength = 30
        Me.TxtMembershipNo.Name = "TxtMembershipNo"
        Me.TxtMembershipNo.Size = New System.Drawing.Size(209, 26)
        Me.TxtMembershipNo.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(70, 173)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 18)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Membership No. :"
        '
        'TxtMemberSurname
        '
        Me.TxtMemberSurname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMemberSurname.Location = New System.Drawing.Point(217, 21)
        Me.TxtMemberSurname.MaxLength = 20
        Me.TxtMemberSurname.Name = "TxtMemberSurname"
        Me.TxtMemberSurname.Size = New System.Drawing.Size(209, 26)
        Me.TxtMemberSurname.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(63, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(127, 18)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Member Surname :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(432, 143)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 18)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(551, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 18)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "*"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(344, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 18)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "*"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnExit)
        Me.GroupBox4.Controls.Add(Me.BtnCancel)
        Me.GroupBox4.Controls.Add(Me.BtnEnroll)
        Me.GroupBox4.Location = New System.Drawing.Point(217, 267)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(302, 47)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        '
        'BtnExit
        '
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(205, 13)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(93, 28)
        Me.BtnExit.TabIndex = 10
        Me.BtnExit.Text = "E&xit"
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Close Window")
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(105, 13)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(93, 28)
        Me.BtnCancel.TabIndex = 9
        Me.BtnCancel.Text = "&Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnEnroll
        '
        Me.BtnEnroll.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnroll.Location = New System.Drawing.Point(4, 13)
        Me.BtnEnroll.Name = "BtnEnroll"
        Me.BtnEnroll.Size = New System.Drawing.Size(93, 28)
        Me.BtnEnroll.TabIndex = 8
        Me.BtnEnroll.Text = "&Update"
        Me.ToolTip1.SetToolTip(Me.BtnEnroll, "Click for Enroll New Member")
        Me.BtnEnroll.UseVisualStyleBackColor = True
        '
        'LnkLblAddCategory
        '
        Me.LnkLblAddCategory.AutoSize = True
        Me.LnkLblAddCategory.Location = New System.Drawing.Point(445, 143)
        Me.LnkLblAddCategory.Name = "LnkLblAddCategory"
        Me.LnkLblAddCategory.Size = New System.Drawing.Size(91, 18)
        Me.LnkLblAddCategory.TabIndex = 11
        Me.LnkLblAddCategory.TabStop = True
        Me.LnkLblAddCategory.Text = "Add Category"
        Me.ToolTip1.SetToolTip(Me.LnkLblAddCategory, "Click for Add New Membership Category ...")
        '
        'MTxtCellNo
        '
        Me.MTxtCellNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MTxtCellNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtCellNo.Location = New System.Drawing.Point(217, 205)
        Me.MTxtCellNo.Mask = "0000000000"
        Me.MTxtCellNo.Name = "MTxtCellNo"
        Me.MTxtCellNo.Size = New System.Drawing.Size(209, 26)
        Me.MTxtCellNo.TabIndex = 5
        '
        'TxtEmailID
        '
        Me.TxtEmailID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmailID.Location = New System.Drawing.Point(217, 240)
        Me.TxtEmailID.MaxLength = 50
        Me.TxtEmailID.Name = "TxtEmailID"
        Me.TxtEmailID.Size = New System.Drawing.Size(209, 26)
        Me.TxtEmailID.TabIndex = 6
        '
        'CmbMembershipCategory
        '
        Me.CmbMembershipCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbMembershipCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMembershipCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMembershipCategory.FormattingEnabled = True
        Me.CmbMembershipCategory.Location = New System.Drawing.Point(217, 135)
        Me.CmbMembershipCategory.Name = "CmbMembershipCategory"
        Me.CmbMembershipCategory.Size = New System.Drawing.Size(209, 26)
        Me.CmbMembershipCategory.TabIndex = 3
        '
        'TxtMemberName
        '
        Me.TxtMemberName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMemberName.Location = New System.Drawing.Point(217, 96)
        Me.TxtMemberName.MaxLength = 50
        Me.TxtMemberName.Name = "TxtMemberName"
        Me.TxtMemberName.Size = New System.Drawing.Size(328, 26)
        Me.TxtMemberName.TabIndex = 2
        '
        'CmbMemberTitle
        '
        Me.CmbMemberTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbMemberTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMemberTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMemberTitle.FormattingEnabled = True
        Me.CmbMemberTitle.Location = New System.Drawing.Point(217, 56)
        Me.CmbMemberTitle.Name = "CmbMemberTitle"
        Me.CmbMemberTitle.Size = New System.Drawing.Size(121, 26)
        Me.CmbMemberTitle.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(119, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "E-mail ID :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(129, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 18)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Cell No :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(37, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Membership Category :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(81, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Member Name :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(90, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Member Title :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(70, 375)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(610, 41)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(592, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 18)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(5, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(592, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "fillup all records then Press Update Button for Update record and Mandatory field" & _
            "s indicated by"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(342, 134)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(34, 18)
        Me.LinkLabel1.TabIndex = 10
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Hint"
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "Click for get Hint about Strict Search")
        '
        'BtnSearch
        '
        Me.BtnSearch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnSearch.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.Image = My.Resources.Resources.preview
        Me.BtnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(149, 156)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(94, 28)
        Me.BtnSearch.TabIndex = 8
        Me.BtnSearch.Text = "&Search"
        Me.BtnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BtnSearch, "Search ...")
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'TxtSearchValue
        '
        Me.TxtSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSearchValue.Location = New System.Drawing.Point(149, 102)
        Me.TxtSearchValue.MaxLength = 100
        Me.TxtSearchValue.Name = "TxtSearchValue"
        Me.TxtSearchValue.Size = New System.Drawing.Size(227, 26)
        Me.TxtSearchValue.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TxtSearchValue, "Press Enter to Search record")
        '
        'LblHideGroupbox
        '
        Me.LblHideGroupbox.Image = My.Resources.Resources.Delete
        Me.LblHideGroupbox.Location = New System.Drawing.Point(376, 10)
        Me.LblHideGroupbox.Name = "LblHideGroupbox"
        Me.LblHideGroupbox.Size = New System.Drawing.Size(18, 24)
        Me.LblHideGroupbox.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.LblHideGroupbox, "Close")
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClose.Location = New System.Drawing.Point(244, 155)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(94, 28)
        Me.BtnClose.TabIndex = 9
        Me.BtnClose.Text = "E&xit"
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Search ...")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LblSearchPanel
        '
        Me.LblSearchPanel.Image = My.Resources.Resources.preview
        Me.LblSearchPanel.Location = New System.Drawing.Point(579, 13)
        Me.LblSearchPanel.Name = "LblSearchPanel"
        Me.LblSearchPanel.Size = New System.Drawing.Size(25, 24)
        Me.LblSearchPanel.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.LblSearchPanel, "Show Search Engine Panel")
        Me.LblSearchPanel.Visible = False
        '
        'GrbUpdate
        '
        Me.GrbUpdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GrbUpdate.Controls.Add(Me.GroupBox6)
        Me.GrbUpdate.Controls.Add(Me.DataGridView1)
        Me.GrbUpdate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbUpdate.Location = New System.Drawing.Point(70, 55)
        Me.GrbUpdate.Name = "GrbUpdate"
        Me.GrbUpdate.Size = New System.Drawing.Size(610, 328)
        Me.GrbUpdate.TabIndex = 5
        Me.GrbUpdate.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox6.Controls.Add(Me.PnlHint)
        Me.GroupBox6.Controls.Add(Me.BtnClose)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.CmbMembership)
        Me.GroupBox6.Controls.Add(Me.LinkLabel1)
        Me.GroupBox6.Controls.Add(Me.BtnSearch)
        Me.GroupBox6.Controls.Add(Me.RDBSearchOff)
        Me.GroupBox6.Controls.Add(Me.RDBSearchOn)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.TxtSearchValue)
        Me.GroupBox6.Controls.Add(Me.CmbSearchBy)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.LblHideGroupbox)
        Me.GroupBox6.Location = New System.Drawing.Point(117, 63)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.GroupBox6.Size = New System.Drawing.Size(398, 189)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'PnlHint
        '
        Me.PnlHint.Controls.Add(Me.Label14)
        Me.PnlHint.Controls.Add(Me.ShapeContainer1)
        Me.PnlHint.Location = New System.Drawing.Point(15, 10)
        Me.PnlHint.Name = "PnlHint"
        Me.PnlHint.Size = New System.Drawing.Size(323, 173)
        Me.PnlHint.TabIndex = 11
        Me.PnlHint.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(45, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(147, 121)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Strict Search:On mode allow to search only given value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "but Off mode includ" & _
            "e all related value"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape4, Me.OvalShape3, Me.OvalShape2, Me.OvalShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(323, 173)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'OvalShape4
        '
        Me.OvalShape4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OvalShape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape4.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OvalShape4.Location = New System.Drawing.Point(296, 119)
        Me.OvalShape4.Name = "OvalShape4"
        Me.OvalShape4.Size = New System.Drawing.Size(12, 12)
        '
        'OvalShape3
        '
        Me.OvalShape3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OvalShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape3.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OvalShape3.Location = New System.Drawing.Point(271, 111)
        Me.OvalShape3.Name = "OvalShape3"
        Me.OvalShape3.Size = New System.Drawing.Size(18, 16)
        '
        'OvalShape2
        '
        Me.OvalShape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OvalShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OvalShape2.Location = New System.Drawing.Point(239, 99)
        Me.OvalShape2.Name = "OvalShape2"
        Me.OvalShape2.Size = New System.Drawing.Size(28, 26)
        '
        'OvalShape1
        '
        Me.OvalShape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OvalShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.OvalShape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OvalShape1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OvalShape1.Location = New System.Drawing.Point(0, 2)
        Me.OvalShape1.Name = "OvalShape1"
        Me.OvalShape1.Size = New System.Drawing.Size(240, 170)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 18)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "&Membership :"
        '
        'CmbMembership
        '
        Me.CmbMembership.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbMembership.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMembership.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMembership.FormattingEnabled = True
        Me.CmbMembership.Location = New System.Drawing.Point(149, 41)
        Me.CmbMembership.Name = "CmbMembership"
        Me.CmbMembership.Size = New System.Drawing.Size(227, 26)
        Me.CmbMembership.TabIndex = 1
        '
        'RDBSearchOff
        '
        Me.RDBSearchOff.AutoSize = True
        Me.RDBSearchOff.Checked = True
        Me.RDBSearchOff.Location = New System.Drawing.Point(215, 132)
        Me.RDBSearchOff.Name = "RDBSearchOff"
        Me.RDBSearchOff.Size = New System.Drawing.Size(45, 22)
        Me.RDBSearchOff.TabIndex = 7
        Me.RDBSearchOff.TabStop = True
        Me.RDBSearchOff.Text = "Off"
        Me.RDBSearchOff.UseVisualStyleBackColor = True
        '
        'RDBSearchOn
        '
        Me.RDBSearchOn.AutoSize = True
        Me.RDBSearchOn.Location = New System.Drawing.Point(149, 132)
        Me.RDBSearchOn.Name = "RDBSearchOn"
        Me.RDBSearchOn.Size = New System.Drawing.Size(44, 22)
        Me.RDBSearchOn.TabIndex = 6
        Me.RDBSearchOn.Text = "On"
        Me.RDBSearchOn.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 134)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 18)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Strict Search :"
        '
        'CmbSearchBy
        '
        Me.CmbSearchBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbSearchBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbSearchBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSearchBy.FormattingEnabled = True
        Me.CmbSearchBy.Items.AddRange(New Object() {"Member Name", "MemberShip No.", "Cell No.", "Email ID"})
        Me.CmbSearchBy.Location = New System.Drawing.Point(149, 71)
        Me.CmbSearchBy.Name = "CmbSearchBy"
        Me.CmbSearchBy.Size = New System.Drawing.Size(227, 26)
        Me.CmbSearchBy.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 18)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Search &Value :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(40, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 18)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Search &by :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(146, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 18)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Search Record"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 22)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(604, 303)
        Me.DataGridView1.TabIndex = 0
        '
        'GrbSearchedRecord
        '
        Me.GrbSearchedRecord.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GrbSearchedRecord.Controls.Add(Me.LblSearchPanel)
        Me.GrbSearchedRecord.Controls.Add(Me.LblMessage)
        Me.GrbSearchedRecord.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbSearchedRecord.Location = New System.Drawing.Point(70, 384)
        Me.GrbSearchedRecord.Name = "GrbSearchedRecord"
        Me.GrbSearchedRecord.Size = New System.Drawing.Size(610, 41)
        Me.GrbSearchedRecord.TabIndex = 6
        Me.GrbSearchedRecord.TabStop = False
        '
        'LblMessage
        '
        Me.LblMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMessage.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.Blue
        Me.LblMessage.Location = New System.Drawing.Point(6, 15)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(598, 18)
        Me.LblMessage.TabIndex = 1
        Me.LblMessage.Text = "Total No. of Searched records : 0"
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrbSelectRecordDetail
        '
        Me.GrbSelectRecordDetail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GrbSelectRecordDetail.Controls.Add(Me.Label20)
        Me.GrbSelectRecordDetail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbSelectRecordDetail.Location = New System.Drawing.Point(70, 416)
        Me.GrbSelectRecordDetail.Name = "GrbSelectRecordDetail"
        Me.GrbSelectRecordDetail.Size = New System.Drawing.Size(610, 41)
        Me.GrbSelectRecordDetail.TabIndex = 7
        Me.GrbSelectRecordDetail.TabStop = False
        Me.GrbSelectRecordDetail.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(162, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(315, 18)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Double click in record for updating Member Detail"
        '
        'UpdateMemberDetail
        '
        Me.AcceptButton = Me.BtnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(757, 466)
        Me.Controls.Add(Me.GrbSearchedRecord)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GrbUpdate)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GrbSelectRecordDetail)
        Me.Name = "UpdateMemberDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MEMBER DIRECTORY UPDATION"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GrbUpdate.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.PnlHint.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbSearchedRecord.ResumeLayout(False)
        Me.GrbSelectRecordDetail.ResumeLayout(False)
        Me.GrbSelectRecordDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbMemberTitle As System.Windows.Forms.ComboBox
    Friend WithEvents TxtMemberName As System.Windows.Forms.TextBox
    Friend WithEvents CmbMembershipCategory As System.Windows.Forms.ComboBox
    Friend WithEvents MTxtCellNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtEmailID As System.Windows.Forms.TextBox
    Friend WithEvents LnkLblAddCategory As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnEnroll As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtMemberSurname As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtMembershipNo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GrbUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PnlHint As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents OvalShape3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents OvalShape2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents OvalShape1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents RDBSearchOff As System.Windows.Forms.RadioButton
    Friend WithEvents RDBSearchOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents CmbSearchBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblHideGroupbox As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GrbSearchedRecord As System.Windows.Forms.GroupBox
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CmbMembership As System.Windows.Forms.ComboBox
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblSearchPanel As System.Windows.Forms.Label
    Friend WithEvents GrbSelectRecordDetail As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
End Class
