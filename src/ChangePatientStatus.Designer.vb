<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePatientStatus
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtIPANo = New System.Windows.Forms.TextBox
        Me.BtnSubmit = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbPatientStatus = New System.Windows.Forms.ComboBox
        Me.BtnChange = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.DGVPatientDetail = New System.Windows.Forms.DataGridView
        Me.ColCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DGVPatientDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtIPANo)
        Me.GroupBox1.Controls.Add(Me.BtnSubmit)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(900, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Admitted Patients"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "IPA No.:"
        '
        'TxtIPANo
        '
        Me.TxtIPANo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPANo.Location = New System.Drawing.Point(70, 22)
        Me.TxtIPANo.Name = "TxtIPANo"
        Me.TxtIPANo.Size = New System.Drawing.Size(150, 26)
        Me.TxtIPANo.TabIndex = 2
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Location = New System.Drawing.Point(226, 20)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(85, 30)
        Me.BtnSubmit.TabIndex = 3
        Me.BtnSubmit.Text = "&Search"
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.CmbPatientStatus)
        Me.GroupBox2.Controls.Add(Me.BtnChange)
        Me.GroupBox2.Controls.Add(Me.BtnClose)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(900, 60)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.Text = "Change Status of the ticked Patients"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Patient Status:"
        '
        'CmbPatientStatus
        '
        Me.CmbPatientStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientStatus.Location = New System.Drawing.Point(120, 22)
        Me.CmbPatientStatus.Name = "CmbPatientStatus"
        Me.CmbPatientStatus.Size = New System.Drawing.Size(200, 26)
        Me.CmbPatientStatus.TabIndex = 6
        '
        'BtnChange
        '
        Me.BtnChange.Location = New System.Drawing.Point(326, 20)
        Me.BtnChange.Name = "BtnChange"
        Me.BtnChange.Size = New System.Drawing.Size(130, 30)
        Me.BtnChange.TabIndex = 7
        Me.BtnChange.Text = "C&hange Status"
        Me.BtnChange.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(462, 20)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 30)
        Me.BtnClose.TabIndex = 8
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'DGVPatientDetail
        '
        Me.DGVPatientDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCheck})
        Me.DGVPatientDetail.AllowUserToAddRows = False
        Me.DGVPatientDetail.AllowUserToDeleteRows = False
        Me.DGVPatientDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVPatientDetail.BackgroundColor = System.Drawing.Color.White
        Me.DGVPatientDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVPatientDetail.Name = "DGVPatientDetail"
        Me.DGVPatientDetail.RowHeadersVisible = False
        Me.DGVPatientDetail.TabIndex = 9
        '
        'ColCheck
        '
        Me.ColCheck.HeaderText = ""
        Me.ColCheck.Name = "ColCheck"
        Me.ColCheck.Width = 30
        '
        'ChangePatientStatus
        '
        Me.Controls.Add(Me.DGVPatientDetail)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.AcceptButton = Me.BtnSubmit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ChangePatientStatus"
        Me.Text = "Change Patient Status"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DGVPatientDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtIPANo As System.Windows.Forms.TextBox
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbPatientStatus As System.Windows.Forms.ComboBox
    Friend WithEvents BtnChange As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents DGVPatientDetail As System.Windows.Forms.DataGridView
    Friend WithEvents ColCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
