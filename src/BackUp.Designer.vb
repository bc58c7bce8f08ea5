<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackUp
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackUp))
    Me.Label1 = New System.Windows.Forms.Label
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.LblProgressCount = New System.Windows.Forms.Label
    Me.LblSelectedDataBaseCount = New System.Windows.Forms.Label
    Me.LblBackupStatus = New System.Windows.Forms.Label
    Me.BtnDirectorySercher = New System.Windows.Forms.Button
    Me.TxtDestination = New System.Windows.Forms.TextBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.ChkSelect = New System.Windows.Forms.CheckBox
    Me.ChkDataBaseNames = New System.Windows.Forms.CheckedListBox
    Me.TxtMessage = New System.Windows.Forms.TextBox
    Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
    Me.GrbServerConnection = New System.Windows.Forms.GroupBox
    Me.BtnConnect = New System.Windows.Forms.Button
    Me.ChkServerAuthentication = New System.Windows.Forms.CheckBox
    Me.TxtPassword = New System.Windows.Forms.TextBox
    Me.CmbUserName = New System.Windows.Forms.ComboBox
    Me.CmbServerName = New System.Windows.Forms.ComboBox
    Me.LblPassword = New System.Windows.Forms.Label
    Me.LblUserName = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.LblDate = New System.Windows.Forms.Label
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.BtnExit = New System.Windows.Forms.Button
    Me.PictureBox2 = New System.Windows.Forms.PictureBox
    Me.BtnBackup = New System.Windows.Forms.Button
    Me.PictureBox1 = New System.Windows.Forms.PictureBox
    Me.GroupBox1.SuspendLayout()
    Me.GrbServerConnection.SuspendLayout()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(155, 33)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(183, 26)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Backup Database ..."
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.LblProgressCount)
    Me.GroupBox1.Controls.Add(Me.PictureBox2)
    Me.GroupBox1.Controls.Add(Me.LblSelectedDataBaseCount)
    Me.GroupBox1.Controls.Add(Me.LblBackupStatus)
    Me.GroupBox1.Controls.Add(Me.BtnBackup)
    Me.GroupBox1.Controls.Add(Me.BtnDirectorySercher)
    Me.GroupBox1.Controls.Add(Me.TxtDestination)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Controls.Add(Me.ChkSelect)
    Me.GroupBox1.Controls.Add(Me.ChkDataBaseNames)
    Me.GroupBox1.Location = New System.Drawing.Point(3, 66)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(712, 345)
    Me.GroupBox1.TabIndex = 2
    Me.GroupBox1.TabStop = False
    '
    'LblProgressCount
    '
    Me.LblProgressCount.BackColor = System.Drawing.Color.Black
    Me.LblProgressCount.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblProgressCount.ForeColor = System.Drawing.Color.White
    Me.LblProgressCount.Location = New System.Drawing.Point(490, 77)
    Me.LblProgressCount.Name = "LblProgressCount"
    Me.LblProgressCount.Size = New System.Drawing.Size(64, 26)
    Me.LblProgressCount.TabIndex = 11
    Me.LblProgressCount.Text = "0 / 10"
    Me.LblProgressCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.LblProgressCount.Visible = False
    '
    'LblSelectedDataBaseCount
    '
    Me.LblSelectedDataBaseCount.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblSelectedDataBaseCount.ForeColor = System.Drawing.Color.Green
    Me.LblSelectedDataBaseCount.Location = New System.Drawing.Point(337, 21)
    Me.LblSelectedDataBaseCount.Name = "LblSelectedDataBaseCount"
    Me.LblSelectedDataBaseCount.Size = New System.Drawing.Size(368, 27)
    Me.LblSelectedDataBaseCount.TabIndex = 10
    Me.LblSelectedDataBaseCount.Text = "10 Data Bases are ready for Backup process"
    Me.LblSelectedDataBaseCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.LblSelectedDataBaseCount.Visible = False
    '
    'LblBackupStatus
    '
    Me.LblBackupStatus.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblBackupStatus.ForeColor = System.Drawing.Color.Blue
    Me.LblBackupStatus.Location = New System.Drawing.Point(338, 313)
    Me.LblBackupStatus.Name = "LblBackupStatus"
    Me.LblBackupStatus.Size = New System.Drawing.Size(368, 27)
    Me.LblBackupStatus.TabIndex = 9
    Me.LblBackupStatus.Text = "Backup in Progress..."
    Me.LblBackupStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.LblBackupStatus.Visible = False
    '
    'BtnDirectorySercher
    '
    Me.BtnDirectorySercher.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnDirectorySercher.Location = New System.Drawing.Point(674, 210)
    Me.BtnDirectorySercher.Name = "BtnDirectorySercher"
    Me.BtnDirectorySercher.Size = New System.Drawing.Size(33, 26)
    Me.BtnDirectorySercher.TabIndex = 7
    Me.BtnDirectorySercher.Text = "..."
    Me.ToolTip1.SetToolTip(Me.BtnDirectorySercher, "Select Destination")
    Me.BtnDirectorySercher.UseVisualStyleBackColor = True
    '
    'TxtDestination
    '
    Me.TxtDestination.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtDestination.Location = New System.Drawing.Point(339, 212)
    Me.TxtDestination.Name = "TxtDestination"
    Me.TxtDestination.Size = New System.Drawing.Size(335, 23)
    Me.TxtDestination.TabIndex = 7
    Me.TxtDestination.Text = "E:\Backup\"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(336, 191)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(135, 18)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Destination on Disk :"
    '
    'ChkSelect
    '
    Me.ChkSelect.AutoSize = True
    Me.ChkSelect.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkSelect.Location = New System.Drawing.Point(6, 8)
    Me.ChkSelect.Name = "ChkSelect"
    Me.ChkSelect.Size = New System.Drawing.Size(151, 22)
    Me.ChkSelect.TabIndex = 5
    Me.ChkSelect.Text = "Select All DataBases"
    Me.ChkSelect.UseVisualStyleBackColor = True
    '
    'ChkDataBaseNames
    '
    Me.ChkDataBaseNames.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ChkDataBaseNames.CheckOnClick = True
    Me.ChkDataBaseNames.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkDataBaseNames.FormattingEnabled = True
    Me.ChkDataBaseNames.Location = New System.Drawing.Point(3, 30)
    Me.ChkDataBaseNames.Margin = New System.Windows.Forms.Padding(0)
    Me.ChkDataBaseNames.Name = "ChkDataBaseNames"
    Me.ChkDataBaseNames.Size = New System.Drawing.Size(332, 310)
    Me.ChkDataBaseNames.TabIndex = 6
    '
    'TxtMessage
    '
    Me.TxtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TxtMessage.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtMessage.ForeColor = System.Drawing.Color.Blue
    Me.TxtMessage.Location = New System.Drawing.Point(0, 412)
    Me.TxtMessage.Multiline = True
    Me.TxtMessage.Name = "TxtMessage"
    Me.TxtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.TxtMessage.Size = New System.Drawing.Size(715, 114)
    Me.TxtMessage.TabIndex = 3
    Me.TxtMessage.Visible = False
    '
    'GrbServerConnection
    '
    Me.GrbServerConnection.Controls.Add(Me.BtnConnect)
    Me.GrbServerConnection.Controls.Add(Me.ChkServerAuthentication)
    Me.GrbServerConnection.Controls.Add(Me.TxtPassword)
    Me.GrbServerConnection.Controls.Add(Me.CmbUserName)
    Me.GrbServerConnection.Controls.Add(Me.CmbServerName)
    Me.GrbServerConnection.Controls.Add(Me.LblPassword)
    Me.GrbServerConnection.Controls.Add(Me.LblUserName)
    Me.GrbServerConnection.Controls.Add(Me.Label3)
    Me.GrbServerConnection.Controls.Add(Me.BtnExit)
    Me.GrbServerConnection.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GrbServerConnection.Location = New System.Drawing.Point(0, 0)
    Me.GrbServerConnection.Name = "GrbServerConnection"
    Me.GrbServerConnection.Size = New System.Drawing.Size(377, 232)
    Me.GrbServerConnection.TabIndex = 0
    Me.GrbServerConnection.TabStop = False
    '
    'BtnConnect
    '
    Me.BtnConnect.Enabled = False
    Me.BtnConnect.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnConnect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.BtnConnect.Location = New System.Drawing.Point(155, 185)
    Me.BtnConnect.Name = "BtnConnect"
    Me.BtnConnect.Size = New System.Drawing.Size(94, 31)
    Me.BtnConnect.TabIndex = 4
    Me.BtnConnect.Text = "&Connect..."
    Me.ToolTip1.SetToolTip(Me.BtnConnect, "Connect to server")
    Me.BtnConnect.UseVisualStyleBackColor = True
    '
    'ChkServerAuthentication
    '
    Me.ChkServerAuthentication.AutoSize = True
    Me.ChkServerAuthentication.Checked = True
    Me.ChkServerAuthentication.CheckState = System.Windows.Forms.CheckState.Checked
    Me.ChkServerAuthentication.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkServerAuthentication.Location = New System.Drawing.Point(124, 85)
    Me.ChkServerAuthentication.Name = "ChkServerAuthentication"
    Me.ChkServerAuthentication.Size = New System.Drawing.Size(162, 19)
    Me.ChkServerAuthentication.TabIndex = 1
    Me.ChkServerAuthentication.Text = "Sql Server Authentication"
    Me.ChkServerAuthentication.UseVisualStyleBackColor = True
    '
    'TxtPassword
    '
    Me.TxtPassword.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtPassword.Location = New System.Drawing.Point(124, 143)
    Me.TxtPassword.Name = "TxtPassword"
    Me.TxtPassword.Size = New System.Drawing.Size(225, 23)
    Me.TxtPassword.TabIndex = 3
    Me.TxtPassword.UseSystemPasswordChar = True
    '
    'CmbUserName
    '
    Me.CmbUserName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CmbUserName.FormattingEnabled = True
    Me.CmbUserName.Location = New System.Drawing.Point(124, 111)
    Me.CmbUserName.Name = "CmbUserName"
    Me.CmbUserName.Size = New System.Drawing.Size(225, 23)
    Me.CmbUserName.TabIndex = 2
    '
    'CmbServerName
    '
    Me.CmbServerName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CmbServerName.FormattingEnabled = True
    Me.CmbServerName.Location = New System.Drawing.Point(124, 47)
    Me.CmbServerName.Name = "CmbServerName"
    Me.CmbServerName.Size = New System.Drawing.Size(225, 23)
    Me.CmbServerName.TabIndex = 0
    '
    'LblPassword
    '
    Me.LblPassword.AutoSize = True
    Me.LblPassword.Location = New System.Drawing.Point(23, 144)
    Me.LblPassword.Name = "LblPassword"
    Me.LblPassword.Size = New System.Drawing.Size(71, 18)
    Me.LblPassword.TabIndex = 9
    Me.LblPassword.Text = "Password:"
    '
    'LblUserName
    '
    Me.LblUserName.AutoSize = True
    Me.LblUserName.Location = New System.Drawing.Point(14, 112)
    Me.LblUserName.Name = "LblUserName"
    Me.LblUserName.Size = New System.Drawing.Size(80, 18)
    Me.LblUserName.TabIndex = 8
    Me.LblUserName.Text = "User Name:"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(2, 48)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(92, 18)
    Me.Label3.TabIndex = 7
    Me.Label3.Text = "Server Name:"
    '
    'LblDate
    '
    Me.LblDate.AutoSize = True
    Me.LblDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblDate.Location = New System.Drawing.Point(638, 53)
    Me.LblDate.Name = "LblDate"
    Me.LblDate.Size = New System.Drawing.Size(76, 18)
    Me.LblDate.TabIndex = 8
    Me.LblDate.Text = "28/05/2014"
    '
    'BtnExit
    '
    Me.BtnExit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnExit.Image = My.Resources.Resources._Exit
    Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.BtnExit.Location = New System.Drawing.Point(255, 185)
    Me.BtnExit.Name = "BtnExit"
    Me.BtnExit.Size = New System.Drawing.Size(94, 31)
    Me.BtnExit.TabIndex = 9
    Me.BtnExit.Text = "&Exit"
    Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.BtnExit, "Close Software")
    Me.BtnExit.UseVisualStyleBackColor = True
    '
    'PictureBox2
    '
    Me.PictureBox2.Image = My.Resources.Resources.circle_256
    Me.PictureBox2.Location = New System.Drawing.Point(473, 48)
    Me.PictureBox2.Name = "PictureBox2"
    Me.PictureBox2.Size = New System.Drawing.Size(93, 86)
    Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox2.TabIndex = 12
    Me.PictureBox2.TabStop = False
    Me.PictureBox2.Visible = False
    '
    'BtnBackup
    '
    Me.BtnBackup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnBackup.Image = My.Resources.Resources.download_database
    Me.BtnBackup.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.BtnBackup.Location = New System.Drawing.Point(492, 269)
    Me.BtnBackup.Name = "BtnBackup"
    Me.BtnBackup.Size = New System.Drawing.Size(90, 31)
    Me.BtnBackup.TabIndex = 8
    Me.BtnBackup.Text = "&Backup"
    Me.BtnBackup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.BtnBackup, "Start Backup")
    Me.BtnBackup.UseVisualStyleBackColor = True
    '
    'PictureBox1
    '
    Me.PictureBox1.Image = My.Resources.Resources.database
    Me.PictureBox1.Location = New System.Drawing.Point(76, 2)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(66, 64)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox1.TabIndex = 0
    Me.PictureBox1.TabStop = False
    '
    'BackUp
    '
    Me.AcceptButton = Me.BtnConnect
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.ClientSize = New System.Drawing.Size(720, 529)
    Me.Controls.Add(Me.LblDate)
    Me.Controls.Add(Me.GrbServerConnection)
    Me.Controls.Add(Me.TxtMessage)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.PictureBox1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "BackUp"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Database Backup System ..."
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GrbServerConnection.ResumeLayout(False)
    Me.GrbServerConnection.PerformLayout()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents TxtMessage As System.Windows.Forms.TextBox
  Friend WithEvents ChkDataBaseNames As System.Windows.Forms.CheckedListBox
  Friend WithEvents ChkSelect As System.Windows.Forms.CheckBox
  Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents TxtDestination As System.Windows.Forms.TextBox
  Friend WithEvents BtnBackup As System.Windows.Forms.Button
  Friend WithEvents BtnDirectorySercher As System.Windows.Forms.Button
  Friend WithEvents GrbServerConnection As System.Windows.Forms.GroupBox
  Friend WithEvents BtnExit As System.Windows.Forms.Button
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents LblUserName As System.Windows.Forms.Label
  Friend WithEvents LblPassword As System.Windows.Forms.Label
  Friend WithEvents CmbUserName As System.Windows.Forms.ComboBox
  Friend WithEvents CmbServerName As System.Windows.Forms.ComboBox
  Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
  Friend WithEvents ChkServerAuthentication As System.Windows.Forms.CheckBox
  Friend WithEvents BtnConnect As System.Windows.Forms.Button
  Friend WithEvents LblBackupStatus As System.Windows.Forms.Label
  Friend WithEvents LblSelectedDataBaseCount As System.Windows.Forms.Label
  Friend WithEvents LblProgressCount As System.Windows.Forms.Label
  Friend WithEvents LblDate As System.Windows.Forms.Label
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
