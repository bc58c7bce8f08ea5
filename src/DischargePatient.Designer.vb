<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DischargePatient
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
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtIPANo = New System.Windows.Forms.TextBox
        Me.BtnSearch = New System.Windows.Forms.Button
        Me.LblPatient = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbMedicineGroup = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbFollowupPlace = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.DTPFollowupDate = New System.Windows.Forms.DateTimePicker
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.BtnDischarge = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.DGVMedicine = New System.Windows.Forms.DataGridView
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DGVMedicine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtIPANo)
        Me.GroupBox1.Controls.Add(Me.BtnSearch)
        Me.GroupBox1.Controls.Add(Me.LblPatient)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(900, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Admitted Patient"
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
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(226, 20)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(85, 30)
        Me.BtnSearch.TabIndex = 3
        Me.BtnSearch.Text = "&Search"
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'LblPatient
        '
        Me.LblPatient.AutoSize = True
        Me.LblPatient.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPatient.ForeColor = System.Drawing.Color.Blue
        Me.LblPatient.Location = New System.Drawing.Point(8, 60)
        Me.LblPatient.Name = "LblPatient"
        Me.LblPatient.TabIndex = 4
        Me.LblPatient.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.CmbMedicineGroup)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.CmbFollowupPlace)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.DTPFollowupDate)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(900, 60)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.Text = "Discharge Medicine and Follow-up"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Medicine Group:"
        '
        'CmbMedicineGroup
        '
        Me.CmbMedicineGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMedicineGroup.Location = New System.Drawing.Point(118, 22)
        Me.CmbMedicineGroup.Name = "CmbMedicineGroup"
        Me.CmbMedicineGroup.Size = New System.Drawing.Size(160, 26)
        Me.CmbMedicineGroup.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(290, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Follow-up Place:"
        '
        'CmbFollowupPlace
        '
        Me.CmbFollowupPlace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFollowupPlace.Location = New System.Drawing.Point(400, 22)
        Me.CmbFollowupPlace.Name = "CmbFollowupPlace"
        Me.CmbFollowupPlace.Size = New System.Drawing.Size(200, 26)
        Me.CmbFollowupPlace.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(612, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Follow-up Date:"
        '
        'DTPFollowupDate
        '
        Me.DTPFollowupDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPFollowupDate.Location = New System.Drawing.Point(718, 22)
        Me.DTPFollowupDate.Name = "DTPFollowupDate"
        Me.DTPFollowupDate.Size = New System.Drawing.Size(122, 26)
        Me.DTPFollowupDate.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnDischarge)
        Me.GroupBox3.Controls.Add(Me.BtnPrint)
        Me.GroupBox3.Controls.Add(Me.BtnClose)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(900, 60)
        Me.GroupBox3.TabIndex = 12
        '
        'BtnDischarge
        '
        Me.BtnDischarge.Enabled = False
        Me.BtnDischarge.Location = New System.Drawing.Point(8, 20)
        Me.BtnDischarge.Name = "BtnDischarge"
        Me.BtnDischarge.Size = New System.Drawing.Size(110, 30)
        Me.BtnDischarge.TabIndex = 13
        Me.BtnDischarge.Text = "&Discharge"
        Me.BtnDischarge.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.Enabled = False
        Me.BtnPrint.Location = New System.Drawing.Point(124, 20)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(150, 30)
        Me.BtnPrint.TabIndex = 14
        Me.BtnPrint.Text = "&Print Discharge Card"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(280, 20)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 30)
        Me.BtnClose.TabIndex = 15
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'DGVMedicine
        '
        Me.DGVMedicine.AllowUserToAddRows = False
        Me.DGVMedicine.AllowUserToDeleteRows = False
        Me.DGVMedicine.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGVMedicine.BackgroundColor = System.Drawing.Color.White
        Me.DGVMedicine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVMedicine.Name = "DGVMedicine"
        Me.DGVMedicine.ReadOnly = True
        Me.DGVMedicine.RowHeadersVisible = False
        Me.DGVMedicine.TabIndex = 16
        '
        'DischargePatient
        '
        Me.Controls.Add(Me.DGVMedicine)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.AcceptButton = Me.BtnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(900, 540)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "DischargePatient"
        Me.Text = "Discharge Patient Entry"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DGVMedicine, System.ComponentModel.ISupportInitialize).EndInit()
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtIPANo As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents LblPatient As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbMedicineGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbFollowupPlace As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DTPFollowupDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnDischarge As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents DGVMedicine As System.Windows.Forms.DataGridView
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
