<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SendMessage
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
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TxtMessageSendFailed = New System.Windows.Forms.TextBox
        Me.TxtMessageSendSuccess = New System.Windows.Forms.TextBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.GrbMessageFailed = New System.Windows.Forms.GroupBox
        Me.BtnHide = New System.Windows.Forms.Button
        Me.BtnReSendSMS = New System.Windows.Forms.Button
        Me.DGVFailed = New System.Windows.Forms.DataGridView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblLeftCharacter = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GrpSheetName = New System.Windows.Forms.GroupBox
        Me.BtnCloseSheetPanel = New System.Windows.Forms.Button
        Me.BtnLoad = New System.Windows.Forms.Button
        Me.CmbSheetName = New System.Windows.Forms.ComboBox
        Me.LblSMSLength = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LblChar = New System.Windows.Forms.Label
        Me.LblCharCount = New System.Windows.Forms.Label
        Me.LblShowResendIcon = New System.Windows.Forms.Label
        Me.LblSelectedContacts = New System.Windows.Forms.Label
        Me.LblTotalContact = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Button1 = New System.Windows.Forms.Button
        Me.LblGroup = New System.Windows.Forms.Label
        Me.LstGroup = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbGroup = New System.Windows.Forms.ComboBox
        Me.TxtMessageTitle = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ChkSelectAll = New System.Windows.Forms.CheckBox
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnClear = New System.Windows.Forms.Button
        Me.BtnSend = New System.Windows.Forms.Button
        Me.TxtSMS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DGVContact = New System.Windows.Forms.DataGridView
        Me.ColCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CMSAddRow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GrbMessageFailed.SuspendLayout()
        CType(Me.DGVFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TxtMessageSendFailed.Text = "                                                  Message Sending failed  in T" & _
            "hese No."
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
        Me.TxtMessageSendSuccess.Text = "                                              Message Successfully Sended i" & _
            "n These No."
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
        'GrbMessageFailed
        '
        Me.GrbMessageFailed.Controls.Add(Me.BtnHide)
        Me.GrbMessageFailed.Controls.Add(Me.BtnReSendSMS)
        Me.GrbMessageFailed.Controls.Add(Me.DGVFailed)
        Me.GrbMessageFailed.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrbMessageFailed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbMessageFailed.Location = New System.Drawing.Point(0, 0)
        Me.GrbMessageFailed.Name = "GrbMessageFailed"
        Me.GrbMessageFailed.Size = New System.Drawing.Size(948, 181)
        Me.GrbMessageFailed.TabIndex = 3
        Me.GrbMessageFailed.TabStop = False
        Me.GrbMessageFailed.Text = "                                                                            " & _
            "                                         Message Sending was Failed on T" & _
            "hese No."
        '
        'BtnHide
        '
        Me.BtnHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnHide.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHide.Location = New System.Drawing.Point(869, 124)
        Me.BtnHide.Name = "BtnHide"
        Me.BtnHide.Size = New System.Drawing.Size(75, 27)
        Me.BtnHide.TabIndex = 3
        Me.BtnHide.Text = "&Hide"
        Me.ToolTip1.SetToolTip(Me.BtnHide, "Hide Resend Window")
        Me.BtnHide.UseVisualStyleBackColor = True
        '
        'BtnReSendSMS
        '
        Me.BtnReSendSMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnReSendSMS.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReSendSMS.Location = New System.Drawing.Point(869, 150)
        Me.BtnReSendSMS.Name = "BtnReSendSMS"
        Me.BtnReSendSMS.Size = New System.Drawing.Size(75, 27)
        Me.BtnReSendSMS.TabIndex = 2
        Me.BtnReSendSMS.Text = "&Resend"
        Me.BtnReSendSMS.UseVisualStyleBackColor = True
        '
        'DGVFailed
        '
        Me.DGVFailed.AllowUserToAddRows = False
        Me.DGVFailed.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVFailed.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DGVFailed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVFailed.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVFailed.GridColor = System.Drawing.SystemColors.Control
        Me.DGVFailed.Location = New System.Drawing.Point(3, 16)
        Me.DGVFailed.Name = "DGVFailed"
        Me.DGVFailed.ReadOnly = True
        Me.DGVFailed.RowHeadersVisible = False
        Me.DGVFailed.RowTemplate.Height = 15
        Me.DGVFailed.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVFailed.Size = New System.Drawing.Size(863, 159)
        Me.DGVFailed.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.LblLeftCharacter)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.GrpSheetName)
        Me.GroupBox2.Controls.Add(Me.LblSMSLength)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.LblChar)
        Me.GroupBox2.Controls.Add(Me.LblCharCount)
        Me.GroupBox2.Controls.Add(Me.LblShowResendIcon)
        Me.GroupBox2.Controls.Add(Me.LblSelectedContacts)
        Me.GroupBox2.Controls.Add(Me.LblTotalContact)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.LinkLabel2)
        Me.GroupBox2.Controls.Add(Me.LinkLabel1)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.LblGroup)
        Me.GroupBox2.Controls.Add(Me.LstGroup)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.CmbGroup)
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
        Me.GroupBox2.Location = New System.Drawing.Point(0, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(948, 282)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Contact :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.spinner_1
        Me.PictureBox1.Location = New System.Drawing.Point(375, 87)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(196, 77)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'LblLeftCharacter
        '
        Me.LblLeftCharacter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblLeftCharacter.AutoSize = True
        Me.LblLeftCharacter.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeftCharacter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblLeftCharacter.Location = New System.Drawing.Point(537, 220)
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
        Me.Label10.Location = New System.Drawing.Point(492, 223)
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
        Me.GrpSheetName.Location = New System.Drawing.Point(572, 142)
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
        Me.LblSMSLength.Location = New System.Drawing.Point(452, 221)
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
        Me.Label7.Location = New System.Drawing.Point(426, 224)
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
        Me.LblChar.Location = New System.Drawing.Point(402, 222)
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
        Me.LblCharCount.Location = New System.Drawing.Point(308, 224)
        Me.LblCharCount.Name = "LblCharCount"
        Me.LblCharCount.Size = New System.Drawing.Size(94, 13)
        Me.LblCharCount.TabIndex = 22
        Me.LblCharCount.Text = "Character  Count"
        '
        'LblShowResendIcon
        '
        Me.LblShowResendIcon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblShowResendIcon.ForeColor = System.Drawing.Color.Purple
        Me.LblShowResendIcon.Image = My.Resources.Resources.ShowGrid
        Me.LblShowResendIcon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblShowResendIcon.Location = New System.Drawing.Point(869, 2)
        Me.LblShowResendIcon.Name = "LblShowResendIcon"
        Me.LblShowResendIcon.Size = New System.Drawing.Size(28, 25)
        Me.LblShowResendIcon.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.LblShowResendIcon, "Show Records for Resend SMS")
        Me.LblShowResendIcon.Visible = False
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
        Me.LinkLabel2.Location = New System.Drawing.Point(706, 221)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(91, 13)
        Me.LinkLabel2.TabIndex = 16
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Enter Mobile No"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.Image = My.Resources.Resources.Excel
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.Location = New System.Drawing.Point(572, 213)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(116, 28)
        Me.LinkLabel1.TabIndex = 15
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Attech Excel file"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.refresh
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button1.Location = New System.Drawing.Point(191, -1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(19, 20)
        Me.Button1.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.Button1, "Refresh Group")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.ForeColor = System.Drawing.Color.Purple
        Me.LblGroup.Location = New System.Drawing.Point(216, 1)
        Me.LblGroup.Name = "LblGroup"
        Me.LblGroup.Size = New System.Drawing.Size(46, 13)
        Me.LblGroup.TabIndex = 13
        Me.LblGroup.Text = "Group :"
        '
        'LstGroup
        '
        Me.LstGroup.FormattingEnabled = True
        Me.LstGroup.Items.AddRange(New Object() {"All Group"})
        Me.LstGroup.Location = New System.Drawing.Point(130, 18)
        Me.LstGroup.Name = "LstGroup"
        Me.LstGroup.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.LstGroup.Size = New System.Drawing.Size(120, 95)
        Me.LstGroup.TabIndex = 12
        Me.LstGroup.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(127, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Group :"
        '
        'CmbGroup
        '
        Me.CmbGroup.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGroup.FormattingEnabled = True
        Me.CmbGroup.Location = New System.Drawing.Point(172, -1)
        Me.CmbGroup.Name = "CmbGroup"
        Me.CmbGroup.Size = New System.Drawing.Size(19, 19)
        Me.CmbGroup.TabIndex = 10
        '
        'TxtMessageTitle
        '
        Me.TxtMessageTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtMessageTitle.Location = New System.Drawing.Point(69, 219)
        Me.TxtMessageTitle.MaxLength = 8
        Me.TxtMessageTitle.Name = "TxtMessageTitle"
        Me.TxtMessageTitle.Size = New System.Drawing.Size(84, 22)
        Me.TxtMessageTitle.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(-2, 217)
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
        Me.BtnClose.BackgroundImage = My.Resources.Resources.button_smallBlue_search4
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(720, 242)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 34)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "Clos&e"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.BackgroundImage = My.Resources.Resources.button_smallBlue_search4
        Me.BtnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Location = New System.Drawing.Point(646, 242)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(75, 34)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.Text = "&Clear"
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'BtnSend
        '
        Me.BtnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSend.BackgroundImage = My.Resources.Resources.button_smallBlue_search4
        Me.BtnSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSend.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSend.Location = New System.Drawing.Point(572, 242)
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
        Me.TxtSMS.Location = New System.Drawing.Point(69, 242)
        Me.TxtSMS.MaxLength = 160
        Me.TxtSMS.Multiline = True
        Me.TxtSMS.Name = "TxtSMS"
        Me.TxtSMS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSMS.Size = New System.Drawing.Size(497, 38)
        Me.TxtSMS.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(26, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SMS :"
        '
        'DGVContact
        '
        Me.DGVContact.AllowUserToAddRows = False
        Me.DGVContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVContact.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DGVContact.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCheck})
        Me.DGVContact.ContextMenuStrip = Me.CMSAddRow
        Me.DGVContact.Location = New System.Drawing.Point(3, 18)
        Me.DGVContact.Name = "DGVContact"
        Me.DGVContact.RowTemplate.Height = 18
        Me.DGVContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVContact.Size = New System.Drawing.Size(939, 196)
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
        Me.Label3.Location = New System.Drawing.Point(150, 223)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "( Don't use Special Character )"
        '
        'SendMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 566)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GrbMessageFailed)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "SendMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SendMessage"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GrbMessageFailed.ResumeLayout(False)
        CType(Me.DGVFailed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSheetName.ResumeLayout(False)
        CType(Me.DGVContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSAddRow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents TxtMessageSendSuccess As System.Windows.Forms.TextBox
    Friend WithEvents TxtMessageSendFailed As System.Windows.Forms.TextBox
    Friend WithEvents GrbMessageFailed As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DGVContact As System.Windows.Forms.DataGridView
    Friend WithEvents TxtSMS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents DGVFailed As System.Windows.Forms.DataGridView
    Friend WithEvents BtnReSendSMS As System.Windows.Forms.Button
    Friend WithEvents ChkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtMessageTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LstGroup As System.Windows.Forms.ListBox
    Friend WithEvents LblGroup As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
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
    Friend WithEvents BtnHide As System.Windows.Forms.Button
    Friend WithEvents LblShowResendIcon As System.Windows.Forms.Label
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
