<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDINPCB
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
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSDateTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TSMIWebSitePanel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMINPCBEntryPanle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIDefaultSoftwareSetting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSLogout = New System.Windows.Forms.ToolStripButton()
        Me.TSMIProcessing = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIDataSheet = New System.Windows.Forms.ToolStripButton()
        Me.TSMINPCBAccountSetting = New System.Windows.Forms.ToolStripButton()
        Me.TSMIChangeUserPassword = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.TSDateTime, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(796, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel2.Text = "Date Time:"
        '
        'TSDateTime
        '
        Me.TSDateTime.AutoSize = False
        Me.TSDateTime.ForeColor = System.Drawing.Color.Blue
        Me.TSDateTime.Name = "TSDateTime"
        Me.TSDateTime.Size = New System.Drawing.Size(150, 17)
        Me.TSDateTime.Text = "Date Time"
        Me.TSDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(350, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(134, 17)
        Me.ToolStripStatusLabel3.Text = "Software Developed by:"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(184, 15)
        Me.ToolStripStatusLabel4.Text = "Contoso Software Team"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIWebSitePanel, Me.ToolStripSeparator3, Me.TSMINPCBEntryPanle, Me.ToolStripSeparator2, Me.TSMIDefaultSoftwareSetting, Me.ToolStripSeparator4, Me.TSMIDataSheet, Me.ToolStripSeparator1, Me.TSMINPCBAccountSetting, Me.TSMIChangeUserPassword, Me.TSLogout, Me.TSMIProcessing})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(796, 25)
        Me.ToolStrip.TabIndex = 11
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TSMIWebSitePanel
        '
        Me.TSMIWebSitePanel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIWebSitePanel.Image = My.Resources.Resources.Web
        Me.TSMIWebSitePanel.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSMIWebSitePanel.Name = "TSMIWebSitePanel"
        Me.TSMIWebSitePanel.Size = New System.Drawing.Size(23, 22)
        Me.TSMIWebSitePanel.ToolTipText = "Web Site Panel"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'TSMINPCBEntryPanle
        '
        Me.TSMINPCBEntryPanle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMINPCBEntryPanle.Image = My.Resources.Resources.Admission
        Me.TSMINPCBEntryPanle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMINPCBEntryPanle.Name = "TSMINPCBEntryPanle"
        Me.TSMINPCBEntryPanle.Size = New System.Drawing.Size(23, 22)
        Me.TSMINPCBEntryPanle.ToolTipText = "NPCB Entry Panel"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TSMIDefaultSoftwareSetting
        '
        Me.TSMIDefaultSoftwareSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIDefaultSoftwareSetting.Image = My.Resources.Resources.Setting
        Me.TSMIDefaultSoftwareSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMIDefaultSoftwareSetting.Name = "TSMIDefaultSoftwareSetting"
        Me.TSMIDefaultSoftwareSetting.Size = New System.Drawing.Size(23, 22)
        Me.TSMIDefaultSoftwareSetting.ToolTipText = "Default Software Setting"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'TSLogout
        '
        Me.TSLogout.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSLogout.Image = My.Resources.Resources.Logout
        Me.TSLogout.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSLogout.Name = "TSLogout"
        Me.TSLogout.Size = New System.Drawing.Size(65, 22)
        Me.TSLogout.Text = "Logout"
        Me.TSLogout.ToolTipText = "Close Software"
        '
        'TSMIProcessing
        '
        Me.TSMIProcessing.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMIProcessing.ForeColor = System.Drawing.Color.Red
        Me.TSMIProcessing.Name = "TSMIProcessing"
        Me.TSMIProcessing.Size = New System.Drawing.Size(76, 22)
        Me.TSMIProcessing.Text = "Processing..."
        Me.TSMIProcessing.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TSMIDataSheet
        '
        Me.TSMIDataSheet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIDataSheet.Image = My.Resources.Resources.GlassPrescription
        Me.TSMIDataSheet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMIDataSheet.Name = "TSMIDataSheet"
        Me.TSMIDataSheet.Size = New System.Drawing.Size(23, 22)
        Me.TSMIDataSheet.ToolTipText = "Generatee Surgical Patient Data Sheet"
        '
        'TSMINPCBAccountSetting
        '
        Me.TSMINPCBAccountSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMINPCBAccountSetting.Image = My.Resources.Resources.SecurityLock
        Me.TSMINPCBAccountSetting.Name = "TSMINPCBAccountSetting"
        Me.TSMINPCBAccountSetting.Size = New System.Drawing.Size(23, 22)
        Me.TSMINPCBAccountSetting.ToolTipText = "NPCB Account Setting"
        '
        'TSMIChangeUserPassword
        '
        Me.TSMIChangeUserPassword.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIChangeUserPassword.Image = My.Resources.Resources.user_group
        Me.TSMIChangeUserPassword.Name = "TSMIChangeUserPassword"
        Me.TSMIChangeUserPassword.Size = New System.Drawing.Size(23, 22)
        Me.TSMIChangeUserPassword.ToolTipText = "Change Password"
        '
        'MDINPCB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.NPCBbg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(796, 562)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.Name = "MDINPCB"
        Me.Text = "NPCB Entry Helper"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSDateTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TSMIWebSitePanel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSLogout As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSMINPCBEntryPanle As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMIDefaultSoftwareSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMIProcessing As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSMIDataSheet As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMINPCBAccountSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMIChangeUserPassword As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
