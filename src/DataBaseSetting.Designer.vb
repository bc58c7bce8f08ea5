<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataBaseSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataBaseSetting))
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GrbServerConnection = New System.Windows.Forms.GroupBox
        Me.BtnClose = New System.Windows.Forms.Button
        Me.LblServer = New System.Windows.Forms.Label
        Me.TxtUserName = New System.Windows.Forms.TextBox
        Me.TxtServerName = New System.Windows.Forms.TextBox
        Me.BtnConnect = New System.Windows.Forms.Button
        Me.ChkServerAuthentication = New System.Windows.Forms.CheckBox
        Me.TxtPassword = New System.Windows.Forms.TextBox
        Me.LblPassword = New System.Windows.Forms.Label
        Me.LblUserName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnExit = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbServerConnection.SuspendLayout()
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
        'GrbServerConnection
        '
        Me.GrbServerConnection.Controls.Add(Me.BtnClose)
        Me.GrbServerConnection.Controls.Add(Me.LblServer)
        Me.GrbServerConnection.Controls.Add(Me.TxtUserName)
        Me.GrbServerConnection.Controls.Add(Me.TxtServerName)
        Me.GrbServerConnection.Controls.Add(Me.BtnConnect)
        Me.GrbServerConnection.Controls.Add(Me.ChkServerAuthentication)
        Me.GrbServerConnection.Controls.Add(Me.TxtPassword)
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
        'BtnClose
        '
        Me.BtnClose.Enabled = False
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Image = My.Resources.Resources._Exit
        Me.BtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClose.Location = New System.Drawing.Point(211, 195)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(78, 31)
        Me.BtnClose.TabIndex = 11
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LblServer
        '
        Me.LblServer.ForeColor = System.Drawing.Color.Green
        Me.LblServer.Location = New System.Drawing.Point(0, 170)
        Me.LblServer.Name = "LblServer"
        Me.LblServer.Size = New System.Drawing.Size(377, 18)
        Me.LblServer.TabIndex = 10
        Me.LblServer.Text = "DataSourcer="
        Me.LblServer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtUserName
        '
        Me.TxtUserName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUserName.Location = New System.Drawing.Point(124, 111)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(225, 23)
        Me.TxtUserName.TabIndex = 2
        '
        'TxtServerName
        '
        Me.TxtServerName.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtServerName.Location = New System.Drawing.Point(124, 47)
        Me.TxtServerName.Name = "TxtServerName"
        Me.TxtServerName.Size = New System.Drawing.Size(225, 23)
        Me.TxtServerName.TabIndex = 0
        '
        'BtnConnect
        '
        Me.BtnConnect.Enabled = False
        Me.BtnConnect.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConnect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnConnect.Location = New System.Drawing.Point(124, 195)
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.Size = New System.Drawing.Size(87, 31)
        Me.BtnConnect.TabIndex = 4
        Me.BtnConnect.Text = "&Save"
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
        'BtnExit
        '
        Me.BtnExit.Enabled = False
        Me.BtnExit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Image = My.Resources.Resources._Exit
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExit.Location = New System.Drawing.Point(289, 195)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(78, 31)
        Me.BtnExit.TabIndex = 5
        Me.BtnExit.Text = "&Exit"
        Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'DataBaseSetting
        '
        Me.AcceptButton = Me.BtnExit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 233)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrbServerConnection)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DataBaseSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Server Setting..."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbServerConnection.ResumeLayout(False)
        Me.GrbServerConnection.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GrbServerConnection As System.Windows.Forms.GroupBox
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblUserName As System.Windows.Forms.Label
    Friend WithEvents LblPassword As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents ChkServerAuthentication As System.Windows.Forms.CheckBox
    Friend WithEvents BtnConnect As System.Windows.Forms.Button
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents TxtServerName As System.Windows.Forms.TextBox
    Friend WithEvents LblServer As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
