<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefaultSoftwareSetting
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RdbNPCBEntryHelper = New System.Windows.Forms.RadioButton
        Me.RdbEmailAndSMSAlerSystem = New System.Windows.Forms.RadioButton
        Me.RDBEHMS = New System.Windows.Forms.RadioButton
        Me.RDBNone = New System.Windows.Forms.RadioButton
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnApply = New System.Windows.Forms.Button
        Me.RDBDonation = New System.Windows.Forms.RadioButton
        Me.RDBOMS = New System.Windows.Forms.RadioButton
        Me.GPBMessage = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GPBMessage.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(40, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Default Appeared Software Setting"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.RdbNPCBEntryHelper)
        Me.GroupBox1.Controls.Add(Me.RdbEmailAndSMSAlerSystem)
        Me.GroupBox1.Controls.Add(Me.RDBEHMS)
        Me.GroupBox1.Controls.Add(Me.RDBNone)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnApply)
        Me.GroupBox1.Controls.Add(Me.RDBDonation)
        Me.GroupBox1.Controls.Add(Me.RDBOMS)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(13, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(285, 310)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Software:"
        '
        'RdbNPCBEntryHelper
        '
        Me.RdbNPCBEntryHelper.AutoSize = True
        Me.RdbNPCBEntryHelper.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbNPCBEntryHelper.Location = New System.Drawing.Point(36, 227)
        Me.RdbNPCBEntryHelper.Name = "RdbNPCBEntryHelper"
        Me.RdbNPCBEntryHelper.Size = New System.Drawing.Size(140, 22)
        Me.RdbNPCBEntryHelper.TabIndex = 7
        Me.RdbNPCBEntryHelper.TabStop = True
        Me.RdbNPCBEntryHelper.Text = "NPCB Entry Helper"
        Me.RdbNPCBEntryHelper.UseVisualStyleBackColor = True
        '
        'RdbEmailAndSMSAlerSystem
        '
        Me.RdbEmailAndSMSAlerSystem.AutoSize = True
        Me.RdbEmailAndSMSAlerSystem.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbEmailAndSMSAlerSystem.Location = New System.Drawing.Point(36, 188)
        Me.RdbEmailAndSMSAlerSystem.Name = "RdbEmailAndSMSAlerSystem"
        Me.RdbEmailAndSMSAlerSystem.Size = New System.Drawing.Size(196, 22)
        Me.RdbEmailAndSMSAlerSystem.TabIndex = 4
        Me.RdbEmailAndSMSAlerSystem.TabStop = True
        Me.RdbEmailAndSMSAlerSystem.Text = "Email and SMS alert System"
        Me.RdbEmailAndSMSAlerSystem.UseVisualStyleBackColor = True
        '
        'RDBEHMS
        '
        Me.RDBEHMS.AutoSize = True
        Me.RDBEHMS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBEHMS.Location = New System.Drawing.Point(36, 144)
        Me.RDBEHMS.Name = "RDBEHMS"
        Me.RDBEHMS.Size = New System.Drawing.Size(236, 22)
        Me.RDBEHMS.TabIndex = 3
        Me.RDBEHMS.TabStop = True
        Me.RDBEHMS.Text = "Eye Hospital Management System"
        Me.RDBEHMS.UseVisualStyleBackColor = True
        '
        'RDBNone
        '
        Me.RDBNone.AutoSize = True
        Me.RDBNone.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBNone.Location = New System.Drawing.Point(36, 24)
        Me.RDBNone.Name = "RDBNone"
        Me.RDBNone.Size = New System.Drawing.Size(60, 22)
        Me.RDBNone.TabIndex = 0
        Me.RDBNone.TabStop = True
        Me.RDBNone.Text = "None"
        Me.RDBNone.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(141, 271)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 30)
        Me.BtnClose.TabIndex = 6
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnApply
        '
        Me.BtnApply.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApply.Location = New System.Drawing.Point(55, 271)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.Size = New System.Drawing.Size(85, 30)
        Me.BtnApply.TabIndex = 5
        Me.BtnApply.Text = "&Apply"
        Me.BtnApply.UseVisualStyleBackColor = True
        '
        'RDBDonation
        '
        Me.RDBDonation.AutoSize = True
        Me.RDBDonation.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBDonation.Location = New System.Drawing.Point(36, 103)
        Me.RDBDonation.Name = "RDBDonation"
        Me.RDBDonation.Size = New System.Drawing.Size(244, 22)
        Me.RDBDonation.TabIndex = 2
        Me.RDBDonation.TabStop = True
        Me.RDBDonation.Text = "Address Book and Donation System"
        Me.RDBDonation.UseVisualStyleBackColor = True
        '
        'RDBOMS
        '
        Me.RDBOMS.AutoSize = True
        Me.RDBOMS.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBOMS.Location = New System.Drawing.Point(36, 62)
        Me.RDBOMS.Name = "RDBOMS"
        Me.RDBOMS.Size = New System.Drawing.Size(204, 22)
        Me.RDBOMS.TabIndex = 1
        Me.RDBOMS.TabStop = True
        Me.RDBOMS.Text = "Optical Management System"
        Me.RDBOMS.UseVisualStyleBackColor = True
        '
        'GPBMessage
        '
        Me.GPBMessage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GPBMessage.Controls.Add(Me.Label2)
        Me.GPBMessage.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GPBMessage.Location = New System.Drawing.Point(13, 364)
        Me.GPBMessage.Name = "GPBMessage"
        Me.GPBMessage.Size = New System.Drawing.Size(285, 44)
        Me.GPBMessage.TabIndex = 2
        Me.GPBMessage.TabStop = False
        Me.GPBMessage.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(48, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Setting Successfully Apply"
        '
        'DefaultSoftwareSetting
        '
        Me.AcceptButton = Me.BtnApply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(314, 436)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GPBMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DefaultSoftwareSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Default Software Setting..."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GPBMessage.ResumeLayout(False)
        Me.GPBMessage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GPBMessage As System.Windows.Forms.GroupBox
    Friend WithEvents RDBDonation As System.Windows.Forms.RadioButton
    Friend WithEvents RDBOMS As System.Windows.Forms.RadioButton
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RDBNone As System.Windows.Forms.RadioButton
    Friend WithEvents RDBEHMS As System.Windows.Forms.RadioButton
    Friend WithEvents RdbEmailAndSMSAlerSystem As System.Windows.Forms.RadioButton
    Friend WithEvents RdbNPCBEntryHelper As System.Windows.Forms.RadioButton
End Class
