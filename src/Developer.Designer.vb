<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Developer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Developer))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.LblDataBaseSetting = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblInit = New System.Windows.Forms.Label()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.Lbl4 = New System.Windows.Forms.Label()
        Me.Lbl5 = New System.Windows.Forms.Label()
        Me.Lbl6 = New System.Windows.Forms.Label()
        Me.Lbl7 = New System.Windows.Forms.Label()
        Me.Lbl8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSMOMS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMDonation = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_EHMS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMEmailSMSAlert = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMNPCBEntryHelper = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIExit = New System.Windows.Forms.ToolStripButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.NotifyIcoSoftwareInfo = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.LblVersion = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 4000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(381, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(289, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "BRAROVO"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 500
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Red
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 372)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(685, 27)
        Me.ProgressBar1.TabIndex = 1
        '
        'Timer3
        '
        Me.Timer3.Interval = 150
        '
        'LblDataBaseSetting
        '
        Me.LblDataBaseSetting.AutoSize = True
        Me.LblDataBaseSetting.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDataBaseSetting.Location = New System.Drawing.Point(573, 63)
        Me.LblDataBaseSetting.Name = "LblDataBaseSetting"
        Me.LblDataBaseSetting.Size = New System.Drawing.Size(101, 15)
        Me.LblDataBaseSetting.TabIndex = 8
        Me.LblDataBaseSetting.TabStop = True
        Me.LblDataBaseSetting.Text = "Data Base Setting"
        '
        'Label2
        '
        Me.Label2.Image = My.Resources.Resources.background
        Me.Label2.Location = New System.Drawing.Point(282, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 231)
        Me.Label2.TabIndex = 9
        '
        'LblInit
        '
        Me.LblInit.AutoSize = True
        Me.LblInit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInit.Location = New System.Drawing.Point(115, 176)
        Me.LblInit.Name = "LblInit"
        Me.LblInit.Size = New System.Drawing.Size(77, 18)
        Me.LblInit.TabIndex = 10
        Me.LblInit.Text = "Initilizing..."
        '
        'Lbl1
        '
        Me.Lbl1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.ForeColor = System.Drawing.Color.Blue
        Me.Lbl1.Image = CType(resources.GetObject("Lbl1.Image"), System.Drawing.Image)
        Me.Lbl1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl1.Location = New System.Drawing.Point(68, 204)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(124, 18)
        Me.Lbl1.TabIndex = 11
        Me.Lbl1.Text = "        Optical System"
        Me.Lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl2
        '
        Me.Lbl2.Enabled = False
        Me.Lbl2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl2.ForeColor = System.Drawing.Color.Blue
        Me.Lbl2.Image = CType(resources.GetObject("Lbl2.Image"), System.Drawing.Image)
        Me.Lbl2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl2.Location = New System.Drawing.Point(68, 225)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(124, 18)
        Me.Lbl2.TabIndex = 12
        Me.Lbl2.Text = "        Address book"
        Me.Lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl3
        '
        Me.Lbl3.Enabled = False
        Me.Lbl3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl3.ForeColor = System.Drawing.Color.Blue
        Me.Lbl3.Image = CType(resources.GetObject("Lbl3.Image"), System.Drawing.Image)
        Me.Lbl3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl3.Location = New System.Drawing.Point(68, 244)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(136, 18)
        Me.Lbl3.TabIndex = 13
        Me.Lbl3.Text = "        Donation System"
        Me.Lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl4
        '
        Me.Lbl4.Enabled = False
        Me.Lbl4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl4.ForeColor = System.Drawing.Color.Blue
        Me.Lbl4.Image = CType(resources.GetObject("Lbl4.Image"), System.Drawing.Image)
        Me.Lbl4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl4.Location = New System.Drawing.Point(68, 263)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.Size = New System.Drawing.Size(108, 18)
        Me.Lbl4.TabIndex = 14
        Me.Lbl4.Text = "        SMS System"
        Me.Lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl5
        '
        Me.Lbl5.Enabled = False
        Me.Lbl5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl5.ForeColor = System.Drawing.Color.Blue
        Me.Lbl5.Image = CType(resources.GetObject("Lbl5.Image"), System.Drawing.Image)
        Me.Lbl5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl5.Location = New System.Drawing.Point(68, 282)
        Me.Lbl5.Name = "Lbl5"
        Me.Lbl5.Size = New System.Drawing.Size(136, 18)
        Me.Lbl5.TabIndex = 15
        Me.Lbl5.Text = "        Reporting Tools"
        Me.Lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl6
        '
        Me.Lbl6.Enabled = False
        Me.Lbl6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl6.ForeColor = System.Drawing.Color.Blue
        Me.Lbl6.Image = CType(resources.GetObject("Lbl6.Image"), System.Drawing.Image)
        Me.Lbl6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl6.Location = New System.Drawing.Point(68, 302)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.Size = New System.Drawing.Size(136, 18)
        Me.Lbl6.TabIndex = 16
        Me.Lbl6.Text = "        ADO.Net Entity"
        Me.Lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl7
        '
        Me.Lbl7.Enabled = False
        Me.Lbl7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl7.ForeColor = System.Drawing.Color.Blue
        Me.Lbl7.Image = CType(resources.GetObject("Lbl7.Image"), System.Drawing.Image)
        Me.Lbl7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl7.Location = New System.Drawing.Point(68, 321)
        Me.Lbl7.Name = "Lbl7"
        Me.Lbl7.Size = New System.Drawing.Size(136, 18)
        Me.Lbl7.TabIndex = 17
        Me.Lbl7.Text = "        Back End Setting"
        Me.Lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl8
        '
        Me.Lbl8.Enabled = False
        Me.Lbl8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl8.ForeColor = System.Drawing.Color.Blue
        Me.Lbl8.Image = CType(resources.GetObject("Lbl8.Image"), System.Drawing.Image)
        Me.Lbl8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl8.Location = New System.Drawing.Point(68, 342)
        Me.Lbl8.Name = "Lbl8"
        Me.Lbl8.Size = New System.Drawing.Size(124, 18)
        Me.Lbl8.TabIndex = 18
        Me.Lbl8.Text = "        User Accounts"
        Me.Lbl8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(316, 316)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 19)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Developed by:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(470, 321)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(181, 15)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "IT Department, EVTELIO Chitrakoot"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Bell MT", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(316, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(358, 19)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Founded by: John Example"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(320, 198)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(174, 56)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(316, 342)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 19)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Visit us:"
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 500
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Enabled = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMOMS, Me.ToolStripSeparator5, Me.TSMDonation, Me.ToolStripSeparator3, Me.TSB_EHMS, Me.ToolStripSeparator2, Me.TSMEmailSMSAlert, Me.ToolStripSeparator1, Me.TSMNPCBEntryHelper, Me.ToolStripSeparator4, Me.TSMIExit})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(320, 144)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(354, 224)
        Me.ToolStrip1.TabIndex = 31
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'TSMOMS
        '
        Me.TSMOMS.AutoSize = False
        Me.TSMOMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMOMS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMOMS.ForeColor = System.Drawing.Color.Blue
        Me.TSMOMS.Image = CType(resources.GetObject("TSMOMS.Image"), System.Drawing.Image)
        Me.TSMOMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMOMS.Name = "TSMOMS"
        Me.TSMOMS.Size = New System.Drawing.Size(271, 28)
        Me.TSMOMS.Text = "&Optical Management System(OMS)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(352, 6)
        '
        'TSMDonation
        '
        Me.TSMDonation.AutoSize = False
        Me.TSMDonation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMDonation.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMDonation.ForeColor = System.Drawing.Color.Blue
        Me.TSMDonation.Image = CType(resources.GetObject("TSMDonation.Image"), System.Drawing.Image)
        Me.TSMDonation.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMDonation.Name = "TSMDonation"
        Me.TSMDonation.Size = New System.Drawing.Size(271, 28)
        Me.TSMDonation.Text = "&Address book And Donation System"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(352, 6)
        '
        'TSB_EHMS
        '
        Me.TSB_EHMS.AutoSize = False
        Me.TSB_EHMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSB_EHMS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_EHMS.ForeColor = System.Drawing.Color.Blue
        Me.TSB_EHMS.Image = CType(resources.GetObject("TSB_EHMS.Image"), System.Drawing.Image)
        Me.TSB_EHMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_EHMS.Name = "TSB_EHMS"
        Me.TSB_EHMS.Size = New System.Drawing.Size(352, 28)
        Me.TSB_EHMS.Text = "&Eye Hospital Management System(EHMS)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(352, 6)
        '
        'TSMEmailSMSAlert
        '
        Me.TSMEmailSMSAlert.AutoSize = False
        Me.TSMEmailSMSAlert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMEmailSMSAlert.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMEmailSMSAlert.ForeColor = System.Drawing.Color.Blue
        Me.TSMEmailSMSAlert.Image = CType(resources.GetObject("TSMEmailSMSAlert.Image"), System.Drawing.Image)
        Me.TSMEmailSMSAlert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMEmailSMSAlert.Name = "TSMEmailSMSAlert"
        Me.TSMEmailSMSAlert.Size = New System.Drawing.Size(352, 28)
        Me.TSMEmailSMSAlert.Text = "E&mail and SMS alert System"
        Me.TSMEmailSMSAlert.ToolTipText = "Email & SMS Processing"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(352, 6)
        '
        'TSMNPCBEntryHelper
        '
        Me.TSMNPCBEntryHelper.AutoSize = False
        Me.TSMNPCBEntryHelper.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMNPCBEntryHelper.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMNPCBEntryHelper.ForeColor = System.Drawing.Color.Blue
        Me.TSMNPCBEntryHelper.Image = CType(resources.GetObject("TSMNPCBEntryHelper.Image"), System.Drawing.Image)
        Me.TSMNPCBEntryHelper.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMNPCBEntryHelper.Name = "TSMNPCBEntryHelper"
        Me.TSMNPCBEntryHelper.Size = New System.Drawing.Size(352, 28)
        Me.TSMNPCBEntryHelper.Text = "&NPCB Entry Helper"
        Me.TSMNPCBEntryHelper.ToolTipText = "NPCB Entry Helper Software"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(352, 6)
        '
        'TSMIExit
        '
        Me.TSMIExit.AutoSize = False
        Me.TSMIExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMIExit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMIExit.ForeColor = System.Drawing.Color.Red
        Me.TSMIExit.Image = CType(resources.GetObject("TSMIExit.Image"), System.Drawing.Image)
        Me.TSMIExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMIExit.Name = "TSMIExit"
        Me.TSMIExit.Size = New System.Drawing.Size(271, 20)
        Me.TSMIExit.Text = "E&xit"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(470, 344)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(128, 15)
        Me.LinkLabel1.TabIndex = 32
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.charitytrust.example"
        '
        'NotifyIcoSoftwareInfo
        '
        Me.NotifyIcoSoftwareInfo.Icon = CType(resources.GetObject("NotifyIcoSoftwareInfo.Icon"), System.Drawing.Icon)
        Me.NotifyIcoSoftwareInfo.Text = "BraroVo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Developed by:Mr. John Doe"
        Me.NotifyIcoSoftwareInfo.Visible = True
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblVersion.Location = New System.Drawing.Point(572, 117)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(57, 19)
        Me.LblVersion.TabIndex = 33
        Me.LblVersion.Text = "Version"
        '
        'Developer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.SISthemeImage
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(685, 399)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lbl8)
        Me.Controls.Add(Me.Lbl7)
        Me.Controls.Add(Me.Lbl6)
        Me.Controls.Add(Me.Lbl5)
        Me.Controls.Add(Me.Lbl4)
        Me.Controls.Add(Me.Lbl3)
        Me.Controls.Add(Me.Lbl2)
        Me.Controls.Add(Me.Lbl1)
        Me.Controls.Add(Me.LblInit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblDataBaseSetting)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Developer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Developer"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents LblDataBaseSetting As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblInit As System.Windows.Forms.Label
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents Lbl4 As System.Windows.Forms.Label
    Friend WithEvents Lbl5 As System.Windows.Forms.Label
    Friend WithEvents Lbl6 As System.Windows.Forms.Label
    Friend WithEvents Lbl7 As System.Windows.Forms.Label
    Friend WithEvents Lbl8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSMOMS As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMDonation As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMIExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TSB_EHMS As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMEmailSMSAlert As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMNPCBEntryHelper As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NotifyIcoSoftwareInfo As System.Windows.Forms.NotifyIcon
    Friend WithEvents LblVersion As System.Windows.Forms.Label
End Class
