<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NPCBEntryPanel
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.BtnUploadPatientDetail = New System.Windows.Forms.Button()
        Me.BtnUploadSurgicalDetail = New System.Windows.Forms.Button()
        Me.BtnRecordEntryDone = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.ChkAutoUpload = New System.Windows.Forms.CheckBox()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnLoad)
        Me.Panel1.Controls.Add(Me.BtnUploadPatientDetail)
        Me.Panel1.Controls.Add(Me.BtnUploadSurgicalDetail)
        Me.Panel1.Controls.Add(Me.BtnRecordEntryDone)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Controls.Add(Me.ChkAutoUpload)
        Me.Panel1.Controls.Add(Me.LblMessage)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(984, 75)
        Me.Panel1.TabIndex = 0
        '
        'BtnLoad
        '
        Me.BtnLoad.Location = New System.Drawing.Point(10, 8)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(130, 30)
        Me.BtnLoad.TabIndex = 0
        Me.BtnLoad.Text = "&Load Data Sheet"
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'BtnUploadPatientDetail
        '
        Me.BtnUploadPatientDetail.Location = New System.Drawing.Point(150, 8)
        Me.BtnUploadPatientDetail.Name = "BtnUploadPatientDetail"
        Me.BtnUploadPatientDetail.Size = New System.Drawing.Size(160, 30)
        Me.BtnUploadPatientDetail.TabIndex = 1
        Me.BtnUploadPatientDetail.Text = "Upload &Patient Detail"
        Me.BtnUploadPatientDetail.UseVisualStyleBackColor = True
        '
        'BtnUploadSurgicalDetail
        '
        Me.BtnUploadSurgicalDetail.Location = New System.Drawing.Point(320, 8)
        Me.BtnUploadSurgicalDetail.Name = "BtnUploadSurgicalDetail"
        Me.BtnUploadSurgicalDetail.Size = New System.Drawing.Size(160, 30)
        Me.BtnUploadSurgicalDetail.TabIndex = 2
        Me.BtnUploadSurgicalDetail.Text = "Upload &Surgical Detail"
        Me.BtnUploadSurgicalDetail.UseVisualStyleBackColor = True
        '
        'BtnRecordEntryDone
        '
        Me.BtnRecordEntryDone.Location = New System.Drawing.Point(490, 8)
        Me.BtnRecordEntryDone.Name = "BtnRecordEntryDone"
        Me.BtnRecordEntryDone.Size = New System.Drawing.Size(140, 30)
        Me.BtnRecordEntryDone.TabIndex = 3
        Me.BtnRecordEntryDone.Text = "Record Entry &Done"
        Me.BtnRecordEntryDone.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(640, 8)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(80, 30)
        Me.BtnClose.TabIndex = 4
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'ChkAutoUpload
        '
        Me.ChkAutoUpload.AutoSize = True
        Me.ChkAutoUpload.Location = New System.Drawing.Point(12, 46)
        Me.ChkAutoUpload.Name = "ChkAutoUpload"
        Me.ChkAutoUpload.TabIndex = 5
        Me.ChkAutoUpload.Text = "Auto upload the next patient"
        Me.ChkAutoUpload.UseVisualStyleBackColor = True
        '
        'LblMessage
        '
        Me.LblMessage.AutoSize = True
        Me.LblMessage.ForeColor = System.Drawing.Color.Blue
        Me.LblMessage.Location = New System.Drawing.Point(320, 47)
        Me.LblMessage.Name = "LblMessage"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 75)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(984, 486)
        Me.DataGridView1.TabIndex = 1
        '
        'NPCBEntryPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "NPCBEntryPanel"
        Me.Text = "NPCB Entry Panel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
    Friend WithEvents BtnUploadPatientDetail As System.Windows.Forms.Button
    Friend WithEvents BtnUploadSurgicalDetail As System.Windows.Forms.Button
    Friend WithEvents BtnRecordEntryDone As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ChkAutoUpload As System.Windows.Forms.CheckBox
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
