<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailMessanger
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LnkExport = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LblAttachExcelFile = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblSelectedMail = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TotalEmail = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbMembership = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkSelectAll = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GRBMailSending = New System.Windows.Forms.GroupBox()
        Me.LblTotalSendingEmail = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblEmailCount = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GrpSheetName = New System.Windows.Forms.GroupBox()
        Me.BtnCloseSheetPanel = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.CmbSheetName = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtHost = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtPort = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbEmailFrom = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtTradeNo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ChkBodySetting = New System.Windows.Forms.CheckBox()
        Me.GrbAttachments = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LnkAttachment = New System.Windows.Forms.LinkLabel()
        Me.TxtAttachment = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnSend = New System.Windows.Forms.Button()
        Me.ChkEmailFailure = New System.Windows.Forms.CheckBox()
        Me.TxtEmailBody = New System.Windows.Forms.TextBox()
        Me.TxtEmailLast = New System.Windows.Forms.TextBox()
        Me.ChkMemberSurname = New System.Windows.Forms.CheckBox()
        Me.ChkMemberName = New System.Windows.Forms.CheckBox()
        Me.TxtEmailPrefix = New System.Windows.Forms.TextBox()
        Me.ChkTitle = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtSubject = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TxtSenderName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GRBMailSending.SuspendLayout()
        Me.GrpSheetName.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GrbAttachments.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.LnkExport)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LinkLabel2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LblAttachExcelFile)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Size = New System.Drawing.Size(950, 570)
        Me.SplitContainer1.SplitterDistance = 223
        Me.SplitContainer1.TabIndex = 0
        '
        'LnkExport
        '
        Me.LnkExport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LnkExport.AutoSize = True
        Me.LnkExport.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkExport.Location = New System.Drawing.Point(471, 203)
        Me.LnkExport.Name = "LnkExport"
        Me.LnkExport.Size = New System.Drawing.Size(84, 15)
        Me.LnkExport.TabIndex = 4
        Me.LnkExport.TabStop = True
        Me.LnkExport.Text = "Export Details"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(699, 203)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(123, 15)
        Me.LinkLabel2.TabIndex = 3
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Enter Detail Manualy"
        '
        'LblAttachExcelFile
        '
        Me.LblAttachExcelFile.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblAttachExcelFile.AutoSize = True
        Me.LblAttachExcelFile.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAttachExcelFile.Location = New System.Drawing.Point(595, 203)
        Me.LblAttachExcelFile.Name = "LblAttachExcelFile"
        Me.LblAttachExcelFile.Size = New System.Drawing.Size(93, 15)
        Me.LblAttachExcelFile.TabIndex = 2
        Me.LblAttachExcelFile.TabStop = True
        Me.LblAttachExcelFile.Text = "Attach Excel file"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LblSelectedMail)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TotalEmail)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CmbMembership)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ChkSelectAll)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(921, 37)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'LblSelectedMail
        '
        Me.LblSelectedMail.AutoSize = True
        Me.LblSelectedMail.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSelectedMail.ForeColor = System.Drawing.Color.Red
        Me.LblSelectedMail.Location = New System.Drawing.Point(719, 13)
        Me.LblSelectedMail.Name = "LblSelectedMail"
        Me.LblSelectedMail.Size = New System.Drawing.Size(14, 15)
        Me.LblSelectedMail.TabIndex = 6
        Me.LblSelectedMail.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(628, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Selected Email:"
        '
        'TotalEmail
        '
        Me.TotalEmail.AutoSize = True
        Me.TotalEmail.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalEmail.ForeColor = System.Drawing.Color.Red
        Me.TotalEmail.Location = New System.Drawing.Point(532, 13)
        Me.TotalEmail.Name = "TotalEmail"
        Me.TotalEmail.Size = New System.Drawing.Size(14, 15)
        Me.TotalEmail.TabIndex = 4
        Me.TotalEmail.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(455, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Total Email:"
        '
        'CmbMembership
        '
        Me.CmbMembership.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMembership.FormattingEnabled = True
        Me.CmbMembership.Location = New System.Drawing.Point(222, 10)
        Me.CmbMembership.Name = "CmbMembership"
        Me.CmbMembership.Size = New System.Drawing.Size(202, 23)
        Me.CmbMembership.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(141, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Membership:"
        '
        'ChkSelectAll
        '
        Me.ChkSelectAll.AutoSize = True
        Me.ChkSelectAll.Location = New System.Drawing.Point(54, 12)
        Me.ChkSelectAll.Name = "ChkSelectAll"
        Me.ChkSelectAll.Size = New System.Drawing.Size(76, 19)
        Me.ChkSelectAll.TabIndex = 0
        Me.ChkSelectAll.Text = "Select All"
        Me.ChkSelectAll.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.GRBMailSending)
        Me.GroupBox2.Controls.Add(Me.GrpSheetName)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(14, 29)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(921, 171)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'GRBMailSending
        '
        Me.GRBMailSending.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GRBMailSending.Controls.Add(Me.LblTotalSendingEmail)
        Me.GRBMailSending.Controls.Add(Me.Label11)
        Me.GRBMailSending.Controls.Add(Me.LblEmailCount)
        Me.GRBMailSending.Controls.Add(Me.Label10)
        Me.GRBMailSending.Location = New System.Drawing.Point(331, 69)
        Me.GRBMailSending.Name = "GRBMailSending"
        Me.GRBMailSending.Size = New System.Drawing.Size(252, 100)
        Me.GRBMailSending.TabIndex = 28
        Me.GRBMailSending.TabStop = False
        Me.GRBMailSending.Visible = False
        '
        'LblTotalSendingEmail
        '
        Me.LblTotalSendingEmail.AutoSize = True
        Me.LblTotalSendingEmail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalSendingEmail.ForeColor = System.Drawing.Color.Blue
        Me.LblTotalSendingEmail.Location = New System.Drawing.Point(140, 57)
        Me.LblTotalSendingEmail.Name = "LblTotalSendingEmail"
        Me.LblTotalSendingEmail.Size = New System.Drawing.Size(15, 18)
        Me.LblTotalSendingEmail.TabIndex = 2
        Me.LblTotalSendingEmail.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(110, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 18)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "of"
        '
        'LblEmailCount
        '
        Me.LblEmailCount.AutoSize = True
        Me.LblEmailCount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmailCount.ForeColor = System.Drawing.Color.Blue
        Me.LblEmailCount.Location = New System.Drawing.Point(77, 57)
        Me.LblEmailCount.Name = "LblEmailCount"
        Me.LblEmailCount.Size = New System.Drawing.Size(15, 18)
        Me.LblEmailCount.TabIndex = 0
        Me.LblEmailCount.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(54, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(147, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Email Sending Continue ..."
        '
        'GrpSheetName
        '
        Me.GrpSheetName.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GrpSheetName.Controls.Add(Me.BtnCloseSheetPanel)
        Me.GrpSheetName.Controls.Add(Me.BtnLoad)
        Me.GrpSheetName.Controls.Add(Me.CmbSheetName)
        Me.GrpSheetName.Location = New System.Drawing.Point(587, 93)
        Me.GrpSheetName.Name = "GrpSheetName"
        Me.GrpSheetName.Size = New System.Drawing.Size(200, 72)
        Me.GrpSheetName.TabIndex = 27
        Me.GrpSheetName.TabStop = False
        Me.GrpSheetName.Text = "Select Sheet Name :"
        Me.GrpSheetName.Visible = False
        '
        'BtnCloseSheetPanel
        '
        Me.BtnCloseSheetPanel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCloseSheetPanel.Location = New System.Drawing.Point(86, 44)
        Me.BtnCloseSheetPanel.Name = "BtnCloseSheetPanel"
        Me.BtnCloseSheetPanel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCloseSheetPanel.TabIndex = 2
        Me.BtnCloseSheetPanel.Text = "Close"
        Me.BtnCloseSheetPanel.UseVisualStyleBackColor = True
        '
        'BtnLoad
        '
        Me.BtnLoad.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLoad.Location = New System.Drawing.Point(5, 44)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(75, 23)
        Me.BtnLoad.TabIndex = 1
        Me.BtnLoad.Text = "Load..."
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'CmbSheetName
        '
        Me.CmbSheetName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSheetName.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSheetName.FormattingEnabled = True
        Me.CmbSheetName.Location = New System.Drawing.Point(7, 17)
        Me.CmbSheetName.Name = "CmbSheetName"
        Me.CmbSheetName.Size = New System.Drawing.Size(187, 22)
        Me.CmbSheetName.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 19)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 20
        Me.DataGridView1.Size = New System.Drawing.Size(915, 149)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 30
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMRemove})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(144, 26)
        '
        'TSMRemove
        '
        Me.TSMRemove.Name = "TSMRemove"
        Me.TSMRemove.Size = New System.Drawing.Size(143, 22)
        Me.TSMRemove.Text = "Remove Row"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.TxtSenderName)
        Me.Panel1.Controls.Add(Me.TxtHost)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TxtPort)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TxtPassword)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.CmbEmailFrom)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(14, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(921, 29)
        Me.Panel1.TabIndex = 0
        '
        'TxtHost
        '
        Me.TxtHost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtHost.Location = New System.Drawing.Point(760, 3)
        Me.TxtHost.MaxLength = 50
        Me.TxtHost.Name = "TxtHost"
        Me.TxtHost.Size = New System.Drawing.Size(155, 23)
        Me.TxtHost.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(729, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Host:"
        '
        'TxtPort
        '
        Me.TxtPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPort.Location = New System.Drawing.Point(666, 3)
        Me.TxtPort.MaxLength = 10
        Me.TxtPort.Name = "TxtPort"
        Me.TxtPort.Size = New System.Drawing.Size(62, 23)
        Me.TxtPort.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(635, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 15)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Port:"
        '
        'TxtPassword
        '
        Me.TxtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPassword.Location = New System.Drawing.Point(514, 3)
        Me.TxtPassword.MaxLength = 50
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Size = New System.Drawing.Size(121, 23)
        Me.TxtPassword.TabIndex = 1
        Me.TxtPassword.UseSystemPasswordChar = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(482, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Pass:"
        '
        'CmbEmailFrom
        '
        Me.CmbEmailFrom.FormattingEnabled = True
        Me.CmbEmailFrom.Location = New System.Drawing.Point(81, 2)
        Me.CmbEmailFrom.Name = "CmbEmailFrom"
        Me.CmbEmailFrom.Size = New System.Drawing.Size(184, 23)
        Me.CmbEmailFrom.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(32, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 19)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "From:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.TxtTradeNo)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.ChkBodySetting)
        Me.GroupBox3.Controls.Add(Me.GrbAttachments)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.BtnClose)
        Me.GroupBox3.Controls.Add(Me.BtnSend)
        Me.GroupBox3.Controls.Add(Me.ChkEmailFailure)
        Me.GroupBox3.Controls.Add(Me.TxtEmailBody)
        Me.GroupBox3.Controls.Add(Me.TxtEmailLast)
        Me.GroupBox3.Controls.Add(Me.ChkMemberSurname)
        Me.GroupBox3.Controls.Add(Me.ChkMemberName)
        Me.GroupBox3.Controls.Add(Me.TxtEmailPrefix)
        Me.GroupBox3.Controls.Add(Me.ChkTitle)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.TxtSubject)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(14, 26)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(922, 312)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'TxtTradeNo
        '
        Me.TxtTradeNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTradeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTradeNo.Location = New System.Drawing.Point(774, 148)
        Me.TxtTradeNo.MaxLength = 50
        Me.TxtTradeNo.Name = "TxtTradeNo"
        Me.TxtTradeNo.Size = New System.Drawing.Size(126, 23)
        Me.TxtTradeNo.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(771, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 15)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Trade No. Start:"
        '
        'ChkBodySetting
        '
        Me.ChkBodySetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkBodySetting.AutoSize = True
        Me.ChkBodySetting.Checked = True
        Me.ChkBodySetting.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBodySetting.Location = New System.Drawing.Point(774, 95)
        Me.ChkBodySetting.Name = "ChkBodySetting"
        Me.ChkBodySetting.Size = New System.Drawing.Size(126, 19)
        Me.ChkBodySetting.TabIndex = 13
        Me.ChkBodySetting.Text = "Apply Body Setting"
        Me.ChkBodySetting.UseVisualStyleBackColor = True
        '
        'GrbAttachments
        '
        Me.GrbAttachments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbAttachments.Controls.Add(Me.Label12)
        Me.GrbAttachments.Controls.Add(Me.LnkAttachment)
        Me.GrbAttachments.Controls.Add(Me.TxtAttachment)
        Me.GrbAttachments.Location = New System.Drawing.Point(483, 62)
        Me.GrbAttachments.Name = "GrbAttachments"
        Me.GrbAttachments.Size = New System.Drawing.Size(284, 223)
        Me.GrbAttachments.TabIndex = 12
        Me.GrbAttachments.TabStop = False
        Me.GrbAttachments.Text = "Attachments:"
        Me.GrbAttachments.Visible = False
        '
        'Label12
        '
        Me.Label12.Image = My.Resources.Resources.Delete
        Me.Label12.Location = New System.Drawing.Point(101, 199)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 21)
        Me.Label12.TabIndex = 2
        '
        'LnkAttachment
        '
        Me.LnkAttachment.AutoSize = True
        Me.LnkAttachment.Location = New System.Drawing.Point(4, 199)
        Me.LnkAttachment.Name = "LnkAttachment"
        Me.LnkAttachment.Size = New System.Drawing.Size(93, 15)
        Me.LnkAttachment.TabIndex = 1
        Me.LnkAttachment.TabStop = True
        Me.LnkAttachment.Text = "Add Attachment"
        '
        'TxtAttachment
        '
        Me.TxtAttachment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAttachment.Location = New System.Drawing.Point(3, 14)
        Me.TxtAttachment.Multiline = True
        Me.TxtAttachment.Name = "TxtAttachment"
        Me.TxtAttachment.Size = New System.Drawing.Size(275, 182)
        Me.TxtAttachment.TabIndex = 0
        Me.TxtAttachment.WordWrap = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.Attachment
        Me.PictureBox1.Location = New System.Drawing.Point(774, 63)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(774, 35)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(101, 26)
        Me.BtnClose.TabIndex = 9
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnSend
        '
        Me.BtnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSend.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSend.Location = New System.Drawing.Point(774, 10)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(101, 26)
        Me.BtnSend.TabIndex = 8
        Me.BtnSend.Text = "&Send"
        Me.BtnSend.UseVisualStyleBackColor = True
        '
        'ChkEmailFailure
        '
        Me.ChkEmailFailure.AutoSize = True
        Me.ChkEmailFailure.ForeColor = System.Drawing.Color.Blue
        Me.ChkEmailFailure.Location = New System.Drawing.Point(649, 38)
        Me.ChkEmailFailure.Name = "ChkEmailFailure"
        Me.ChkEmailFailure.Size = New System.Drawing.Size(123, 19)
        Me.ChkEmailFailure.TabIndex = 6
        Me.ChkEmailFailure.Text = "Show mail failure"
        Me.ChkEmailFailure.UseVisualStyleBackColor = True
        '
        'TxtEmailBody
        '
        Me.TxtEmailBody.AcceptsTab = True
        Me.TxtEmailBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEmailBody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmailBody.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmailBody.Location = New System.Drawing.Point(80, 61)
        Me.TxtEmailBody.MaxLength = 100000
        Me.TxtEmailBody.Multiline = True
        Me.TxtEmailBody.Name = "TxtEmailBody"
        Me.TxtEmailBody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtEmailBody.Size = New System.Drawing.Size(688, 245)
        Me.TxtEmailBody.TabIndex = 7
        '
        'TxtEmailLast
        '
        Me.TxtEmailLast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmailLast.Location = New System.Drawing.Point(518, 37)
        Me.TxtEmailLast.MaxLength = 50
        Me.TxtEmailLast.Name = "TxtEmailLast"
        Me.TxtEmailLast.Size = New System.Drawing.Size(129, 23)
        Me.TxtEmailLast.TabIndex = 5
        '
        'ChkMemberSurname
        '
        Me.ChkMemberSurname.AutoSize = True
        Me.ChkMemberSurname.Location = New System.Drawing.Point(394, 38)
        Me.ChkMemberSurname.Name = "ChkMemberSurname"
        Me.ChkMemberSurname.Size = New System.Drawing.Size(122, 19)
        Me.ChkMemberSurname.TabIndex = 4
        Me.ChkMemberSurname.Text = "Member Surname"
        Me.ChkMemberSurname.UseVisualStyleBackColor = True
        '
        'ChkMemberName
        '
        Me.ChkMemberName.AutoSize = True
        Me.ChkMemberName.Location = New System.Drawing.Point(275, 38)
        Me.ChkMemberName.Name = "ChkMemberName"
        Me.ChkMemberName.Size = New System.Drawing.Size(105, 19)
        Me.ChkMemberName.TabIndex = 3
        Me.ChkMemberName.Text = "Member Name"
        Me.ChkMemberName.UseVisualStyleBackColor = True
        '
        'TxtEmailPrefix
        '
        Me.TxtEmailPrefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmailPrefix.Location = New System.Drawing.Point(80, 37)
        Me.TxtEmailPrefix.Name = "TxtEmailPrefix"
        Me.TxtEmailPrefix.Size = New System.Drawing.Size(129, 23)
        Me.TxtEmailPrefix.TabIndex = 1
        '
        'ChkTitle
        '
        Me.ChkTitle.AutoSize = True
        Me.ChkTitle.Location = New System.Drawing.Point(211, 38)
        Me.ChkTitle.Name = "ChkTitle"
        Me.ChkTitle.Size = New System.Drawing.Size(50, 19)
        Me.ChkTitle.TabIndex = 2
        Me.ChkTitle.Text = "Title"
        Me.ChkTitle.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Email Body:"
        '
        'TxtSubject
        '
        Me.TxtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSubject.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubject.Location = New System.Drawing.Point(80, 10)
        Me.TxtSubject.Name = "TxtSubject"
        Me.TxtSubject.Size = New System.Drawing.Size(688, 26)
        Me.TxtSubject.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(20, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 18)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Subject :"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TxtSenderName
        '
        Me.TxtSenderName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSenderName.Location = New System.Drawing.Point(313, 2)
        Me.TxtSenderName.MaxLength = 30
        Me.TxtSenderName.Name = "TxtSenderName"
        Me.TxtSenderName.Size = New System.Drawing.Size(171, 23)
        Me.TxtSenderName.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(265, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 15)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Sender:"
        '
        'EmailMessanger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(950, 570)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "EmailMessanger"
        Me.Text = "Email Service"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GRBMailSending.ResumeLayout(False)
        Me.GRBMailSending.PerformLayout()
        Me.GrpSheetName.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GrbAttachments.ResumeLayout(False)
        Me.GrbAttachments.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ChkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbMembership As System.Windows.Forms.ComboBox
    Friend WithEvents LblSelectedMail As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TotalEmail As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LnkExport As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LblAttachExcelFile As System.Windows.Forms.LinkLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrpSheetName As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCloseSheetPanel As System.Windows.Forms.Button
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
    Friend WithEvents CmbSheetName As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbEmailFrom As System.Windows.Forms.ComboBox
    Friend WithEvents TxtHost As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtPort As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ChkMemberSurname As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMemberName As System.Windows.Forms.CheckBox
    Friend WithEvents TxtEmailPrefix As System.Windows.Forms.TextBox
    Friend WithEvents ChkTitle As System.Windows.Forms.CheckBox
    Friend WithEvents TxtEmailLast As System.Windows.Forms.TextBox
    Friend WithEvents TxtEmailBody As System.Windows.Forms.TextBox
    Friend WithEvents ChkEmailFailure As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents GRBMailSending As System.Windows.Forms.GroupBox
    Friend WithEvents LblTotalSendingEmail As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblEmailCount As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GrbAttachments As System.Windows.Forms.GroupBox
    Friend WithEvents TxtAttachment As System.Windows.Forms.TextBox
    Friend WithEvents LnkAttachment As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ChkBodySetting As System.Windows.Forms.CheckBox
    Friend WithEvents TxtTradeNo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtSenderName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
