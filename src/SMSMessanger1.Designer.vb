<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SMSMessanger1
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtMessageSendFailed = New System.Windows.Forms.TextBox()
        Me.TxtMessageSendSuccess = New System.Windows.Forms.TextBox()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GRBMailSending = New System.Windows.Forms.GroupBox()
        Me.LblTotalCount = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblSMSCount = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbMembership = New System.Windows.Forms.ComboBox()
        Me.LblLeftCharacter = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GrpSheetName = New System.Windows.Forms.GroupBox()
        Me.BtnCloseSheetPanel = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.CmbSheetName = New System.Windows.Forms.ComboBox()
        Me.LblSMSLength = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblChar = New System.Windows.Forms.Label()
        Me.LblCharCount = New System.Windows.Forms.Label()
        Me.LblSelectedContacts = New System.Windows.Forms.Label()
        Me.LblTotalContact = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LblGroup = New System.Windows.Forms.Label()
        Me.TxtMessageTitle = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ChkSelectAll = New System.Windows.Forms.CheckBox()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.BtnSend = New System.Windows.Forms.Button()
        Me.TxtSMS = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DGVContact = New System.Windows.Forms.DataGridView()
        Me.ColCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CMSAddRow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GRBMailSending.SuspendLayout()
        Me.GrpSheetName.SuspendLayout()
        CType(Me.DGVContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSAddRow.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TxtMessageSendFailed)
        Me.Panel1.Controls.Add(Me.TxtMessageSendSuccess)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 466)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(948, 100)
        Me.Panel1.TabIndex = 1
        Me.Panel1.Visible = False
        '
        'TxtMessageSendFailed
        '
        Me.TxtMessageSendFailed.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMessageSendFailed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMessageSendFailed.ForeColor = System.Drawing.Color.Red
        Me.TxtMessageSendFailed.Location = New System.Drawing.Point(494, 0)
        Me.TxtMessageSendFailed.Multiline = True
        Me.TxtMessageSendFailed.Name = "TxtMessageSendFailed"
        Me.TxtMessageSendFailed.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMessageSendFailed.Size = New System.Drawing.Size(453, 99)
        Me.TxtMessageSendFailed.TabIndex = 1
        Me.TxtMessageSendFailed.TabStop = False
        Me.TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These N" & _
            "o."
        '
        'TxtMessageSendSuccess
        '
        Me.TxtMessageSendSuccess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtMessageSendSuccess.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMessageSendSuccess.ForeColor = System.Drawing.Color.Blue
        Me.TxtMessageSendSuccess.Location = New System.Drawing.Point(0, 0)
        Me.TxtMessageSendSuccess.Multiline = True
        Me.TxtMessageSendSuccess.Name = "TxtMessageSendSuccess"
        Me.TxtMessageSendSuccess.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMessageSendSuccess.Size = New System.Drawing.Size(494, 99)
        Me.TxtMessageSendSuccess.TabIndex = 0
        Me.TxtMessageSendSuccess.TabStop = False
        Me.TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 463)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(948, 3)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GRBMailSending)
        Me.GroupBox2.Controls.Add(Me.CmbMembership)
        Me.GroupBox2.Controls.Add(Me.LblLeftCharacter)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.GrpSheetName)
        Me.GroupBox2.Controls.Add(Me.LblSMSLength)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.LblChar)
        Me.GroupBox2.Controls.Add(Me.LblCharCount)
        Me.GroupBox2.Controls.Add(Me.LblSelectedContacts)
        Me.GroupBox2.Controls.Add(Me.LblTotalContact)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.LinkLabel2)
        Me.GroupBox2.Controls.Add(Me.LinkLabel1)
        Me.GroupBox2.Controls.Add(Me.LblGroup)
        Me.GroupBox2.Controls.Add(Me.TxtMessageTitle)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ChkSelectAll)
        Me.GroupBox2.Controls.Add(Me.BtnClose)
        Me.GroupBox2.Controls.Add(Me.BtnClear)
        Me.GroupBox2.Controls.Add(Me.BtnSend)
        Me.GroupBox2.Controls.Add(Me.TxtSMS)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.DGVContact)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(948, 463)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Contact :"
        '
        'GRBMailSending
        '
        Me.GRBMailSending.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GRBMailSending.Controls.Add(Me.LblTotalCount)
        Me.GRBMailSending.Controls.Add(Me.Label11)
        Me.GRBMailSending.Controls.Add(Me.LblSMSCount)
        Me.GRBMailSending.Controls.Add(Me.Label4)
        Me.GRBMailSending.Location = New System.Drawing.Point(314, 271)
        Me.GRBMailSending.Name = "GRBMailSending"
        Me.GRBMailSending.Size = New System.Drawing.Size(252, 100)
        Me.GRBMailSending.TabIndex = 29
        Me.GRBMailSending.TabStop = False
        Me.GRBMailSending.Visible = False
        '
        'LblTotalCount
        '
        Me.LblTotalCount.AutoSize = True
        Me.LblTotalCount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalCount.ForeColor = System.Drawing.Color.Blue
        Me.LblTotalCount.Location = New System.Drawing.Point(140, 57)
        Me.LblTotalCount.Name = "LblTotalCount"
        Me.LblTotalCount.Size = New System.Drawing.Size(15, 18)
        Me.LblTotalCount.TabIndex = 2
        Me.LblTotalCount.Text = "0"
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
        'LblSMSCount
        '
        Me.LblSMSCount.AutoSize = True
        Me.LblSMSCount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSMSCount.ForeColor = System.Drawing.Color.Blue
        Me.LblSMSCount.Location = New System.Drawing.Point(77, 57)
        Me.LblSMSCount.Name = "LblSMSCount"
        Me.LblSMSCount.Size = New System.Drawing.Size(15, 18)
        Me.LblSMSCount.TabIndex = 0
        Me.LblSMSCount.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(54, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "SMS Sending Continue ..."
        '
        'CmbMembership
        '
        Me.CmbMembership.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMembership.FormattingEnabled = True
        Me.CmbMembership.Location = New System.Drawing.Point(206, 0)
        Me.CmbMembership.Name = "CmbMembership"
        Me.CmbMembership.Size = New System.Drawing.Size(185, 21)
        Me.CmbMembership.TabIndex = 5
        '
        'LblLeftCharacter
        '
        Me.LblLeftCharacter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblLeftCharacter.AutoSize = True
        Me.LblLeftCharacter.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeftCharacter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLeftCharacter.Location = New System.Drawing.Point(537, 378)
        Me.LblLeftCharacter.Name = "LblLeftCharacter"
        Me.LblLeftCharacter.Size = New System.Drawing.Size(29, 17)
        Me.LblLeftCharacter.TabIndex = 28
        Me.LblLeftCharacter.Text = "160"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(492, 381)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Left"
        '
        'GrpSheetName
        '
        Me.GrpSheetName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrpSheetName.Controls.Add(Me.BtnCloseSheetPanel)
        Me.GrpSheetName.Controls.Add(Me.BtnLoad)
        Me.GrpSheetName.Controls.Add(Me.CmbSheetName)
        Me.GrpSheetName.Location = New System.Drawing.Point(572, 304)
        Me.GrpSheetName.Name = "GrpSheetName"
        Me.GrpSheetName.Size = New System.Drawing.Size(200, 72)
        Me.GrpSheetName.TabIndex = 26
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
        'LblSMSLength
        '
        Me.LblSMSLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblSMSLength.AutoSize = True
        Me.LblSMSLength.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSMSLength.ForeColor = System.Drawing.Color.Black
        Me.LblSMSLength.Location = New System.Drawing.Point(452, 379)
        Me.LblSMSLength.Name = "LblSMSLength"
        Me.LblSMSLength.Size = New System.Drawing.Size(29, 17)
        Me.LblSMSLength.TabIndex = 25
        Me.LblSMSLength.Text = "160"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(426, 382)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "in"
        '
        'LblChar
        '
        Me.LblChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblChar.AutoSize = True
        Me.LblChar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChar.ForeColor = System.Drawing.Color.Blue
        Me.LblChar.Location = New System.Drawing.Point(402, 380)
        Me.LblChar.Name = "LblChar"
        Me.LblChar.Size = New System.Drawing.Size(15, 17)
        Me.LblChar.TabIndex = 23
        Me.LblChar.Text = "0"
        '
        'LblCharCount
        '
        Me.LblCharCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblCharCount.AutoSize = True
        Me.LblCharCount.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCharCount.ForeColor = System.Drawing.Color.Black
        Me.LblCharCount.Location = New System.Drawing.Point(308, 382)
        Me.LblCharCount.Name = "LblCharCount"
        Me.LblCharCount.Size = New System.Drawing.Size(94, 13)
        Me.LblCharCount.TabIndex = 22
        Me.LblCharCount.Text = "Character  Count"
        '
        'LblSelectedContacts
        '
        Me.LblSelectedContacts.AutoSize = True
        Me.LblSelectedContacts.ForeColor = System.Drawing.Color.Purple
        Me.LblSelectedContacts.Location = New System.Drawing.Point(703, 4)
        Me.LblSelectedContacts.Name = "LblSelectedContacts"
        Me.LblSelectedContacts.Size = New System.Drawing.Size(13, 13)
        Me.LblSelectedContacts.TabIndex = 20
        Me.LblSelectedContacts.Text = "0"
        '
        'LblTotalContact
        '
        Me.LblTotalContact.AutoSize = True
        Me.LblTotalContact.ForeColor = System.Drawing.Color.Purple
        Me.LblTotalContact.Location = New System.Drawing.Point(498, 3)
        Me.LblTotalContact.Name = "LblTotalContact"
        Me.LblTotalContact.Size = New System.Drawing.Size(13, 13)
        Me.LblTotalContact.TabIndex = 19
        Me.LblTotalContact.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(604, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Selected Contacts:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(417, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Total Contacts:"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(706, 379)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(91, 13)
        Me.LinkLabel2.TabIndex = 16
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Enter Mobile No"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.Image = Global.ITDepartment.My.Resources.Resources.Excel
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.Location = New System.Drawing.Point(572, 371)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(116, 28)
        Me.LinkLabel1.TabIndex = 15
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Attech Excel file"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.ForeColor = System.Drawing.Color.Purple
        Me.LblGroup.Location = New System.Drawing.Point(126, 1)
        Me.LblGroup.Name = "LblGroup"
        Me.LblGroup.Size = New System.Drawing.Size(74, 13)
        Me.LblGroup.TabIndex = 13
        Me.LblGroup.Text = "Membership:"
        '
        'TxtMessageTitle
        '
        Me.TxtMessageTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtMessageTitle.Location = New System.Drawing.Point(69, 377)
        Me.TxtMessageTitle.MaxLength = 8
        Me.TxtMessageTitle.Name = "TxtMessageTitle"
        Me.TxtMessageTitle.Size = New System.Drawing.Size(84, 22)
        Me.TxtMessageTitle.TabIndex = 8
        Me.TxtMessageTitle.Text = "Telrorio"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(-2, 375)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "SMS Title:"
        '
        'ChkSelectAll
        '
        Me.ChkSelectAll.AutoSize = True
        Me.ChkSelectAll.ForeColor = System.Drawing.Color.Purple
        Me.ChkSelectAll.Location = New System.Drawing.Point(56, 0)
        Me.ChkSelectAll.Name = "ChkSelectAll"
        Me.ChkSelectAll.Size = New System.Drawing.Size(69, 17)
        Me.ChkSelectAll.TabIndex = 6
        Me.ChkSelectAll.Text = "SelectAll"
        Me.ChkSelectAll.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.BackgroundImage = Global.ITDepartment.My.Resources.Resources.button_smallBlue_search4
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(720, 423)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 34)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "Clos&e"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.BackgroundImage = Global.ITDepartment.My.Resources.Resources.button_smallBlue_search4
        Me.BtnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Location = New System.Drawing.Point(646, 423)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(75, 34)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.Text = "&Clear"
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'BtnSend
        '
        Me.BtnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSend.BackgroundImage = Global.ITDepartment.My.Resources.Resources.button_smallBlue_search4
        Me.BtnSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSend.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSend.Location = New System.Drawing.Point(572, 423)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(75, 34)
        Me.BtnSend.TabIndex = 3
        Me.BtnSend.Text = "&Send"
        Me.BtnSend.UseVisualStyleBackColor = True
        '
        'TxtSMS
        '
        Me.TxtSMS.AccessibleName = ""
        Me.TxtSMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtSMS.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSMS.Location = New System.Drawing.Point(69, 400)
        Me.TxtSMS.MaxLength = 160
        Me.TxtSMS.Multiline = True
        Me.TxtSMS.Name = "TxtSMS"
        Me.TxtSMS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSMS.Size = New System.Drawing.Size(497, 57)
        Me.TxtSMS.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(26, 398)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SMS :"
        '
        'DGVContact
        '
        Me.DGVContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVContact.BackgroundColor = System.Drawing.Color.White
        Me.DGVContact.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCheck})
        Me.DGVContact.ContextMenuStrip = Me.CMSAddRow
        Me.DGVContact.Location = New System.Drawing.Point(3, 18)
        Me.DGVContact.Name = "DGVContact"
        Me.DGVContact.RowTemplate.Height = 18
        Me.DGVContact.Size = New System.Drawing.Size(939, 353)
        Me.DGVContact.TabIndex = 0
        '
        'ColCheck
        '
        Me.ColCheck.HeaderText = ""
        Me.ColCheck.Name = "ColCheck"
        Me.ColCheck.Width = 20
        '
        'CMSAddRow
        '
        Me.CMSAddRow.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.RemoveRowToolStripMenuItem})
        Me.CMSAddRow.Name = "CMSAddRow"
        Me.CMSAddRow.Size = New System.Drawing.Size(144, 48)
        Me.CMSAddRow.Text = "Add Row"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Enabled = False
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripMenuItem1.Text = "Add Row"
        '
        'RemoveRowToolStripMenuItem
        '
        Me.RemoveRowToolStripMenuItem.Name = "RemoveRowToolStripMenuItem"
        Me.RemoveRowToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.RemoveRowToolStripMenuItem.Text = "Remove Row"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label3.Location = New System.Drawing.Point(150, 381)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "( Don't use Special Character )"
        '
        'SMSMessanger1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(948, 566)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "SMSMessanger1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SendMessage"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GRBMailSending.ResumeLayout(False)
        Me.GRBMailSending.PerformLayout()
        Me.GrpSheetName.ResumeLayout(False)
        CType(Me.DGVContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSAddRow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents TxtMessageSendSuccess As System.Windows.Forms.TextBox
    Friend WithEvents TxtMessageSendFailed As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DGVContact As System.Windows.Forms.DataGridView
    Friend WithEvents TxtSMS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents ChkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtMessageTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents CMSAddRow As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblSelectedContacts As System.Windows.Forms.Label
    Friend WithEvents LblTotalContact As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblCharCount As System.Windows.Forms.Label
    Friend WithEvents LblSMSLength As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblChar As System.Windows.Forms.Label
    Friend WithEvents GrpSheetName As System.Windows.Forms.GroupBox
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
    Friend WithEvents CmbSheetName As System.Windows.Forms.ComboBox
    Friend WithEvents BtnCloseSheetPanel As System.Windows.Forms.Button
    Friend WithEvents LblLeftCharacter As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ColCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LblGroup As System.Windows.Forms.Label
    Friend WithEvents CmbMembership As System.Windows.Forms.ComboBox
    Friend WithEvents GRBMailSending As System.Windows.Forms.GroupBox
    Friend WithEvents LblTotalCount As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblSMSCount As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
