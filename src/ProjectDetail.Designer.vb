<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjectDetail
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
        Me.CmbBlock = New System.Windows.Forms.ComboBox
        Me.TxtMMobile = New System.Windows.Forms.TextBox
        Me.TxtMotivator = New System.Windows.Forms.TextBox
        Me.TxtDistrict = New System.Windows.Forms.TextBox
        Me.TxtTaluk = New System.Windows.Forms.TextBox
        Me.TxtBlock = New System.Windows.Forms.TextBox
        Me.TxtSubCentre = New System.Windows.Forms.TextBox
        Me.CmbVillage = New System.Windows.Forms.ComboBox
        Me.CmbProjectName = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbBlock)
        Me.GroupBox1.Controls.Add(Me.TxtMMobile)
        Me.GroupBox1.Controls.Add(Me.TxtMotivator)
        Me.GroupBox1.Controls.Add(Me.TxtDistrict)
        Me.GroupBox1.Controls.Add(Me.TxtTaluk)
        Me.GroupBox1.Controls.Add(Me.TxtBlock)
        Me.GroupBox1.Controls.Add(Me.TxtSubCentre)
        Me.GroupBox1.Controls.Add(Me.CmbVillage)
        Me.GroupBox1.Controls.Add(Me.CmbProjectName)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(11, -5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(295, 447)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'CmbBlock
        '
        Me.CmbBlock.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbBlock.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBlock.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBlock.FormattingEnabled = True
        Me.CmbBlock.Location = New System.Drawing.Point(7, 85)
        Me.CmbBlock.Name = "CmbBlock"
        Me.CmbBlock.Size = New System.Drawing.Size(280, 26)
        Me.CmbBlock.TabIndex = 1
        '
        'TxtMMobile
        '
        Me.TxtMMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMMobile.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMMobile.Location = New System.Drawing.Point(7, 417)
        Me.TxtMMobile.Name = "TxtMMobile"
        Me.TxtMMobile.Size = New System.Drawing.Size(278, 26)
        Me.TxtMMobile.TabIndex = 4
        '
        'TxtMotivator
        '
        Me.TxtMotivator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMotivator.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMotivator.Location = New System.Drawing.Point(7, 371)
        Me.TxtMotivator.Name = "TxtMotivator"
        Me.TxtMotivator.Size = New System.Drawing.Size(278, 26)
        Me.TxtMotivator.TabIndex = 3
        '
        'TxtDistrict
        '
        Me.TxtDistrict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDistrict.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDistrict.Location = New System.Drawing.Point(7, 326)
        Me.TxtDistrict.Name = "TxtDistrict"
        Me.TxtDistrict.ReadOnly = True
        Me.TxtDistrict.Size = New System.Drawing.Size(280, 26)
        Me.TxtDistrict.TabIndex = 11
        Me.TxtDistrict.TabStop = False
        '
        'TxtTaluk
        '
        Me.TxtTaluk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTaluk.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTaluk.Location = New System.Drawing.Point(7, 277)
        Me.TxtTaluk.Name = "TxtTaluk"
        Me.TxtTaluk.ReadOnly = True
        Me.TxtTaluk.Size = New System.Drawing.Size(280, 26)
        Me.TxtTaluk.TabIndex = 10
        Me.TxtTaluk.TabStop = False
        '
        'TxtBlock
        '
        Me.TxtBlock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBlock.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBlock.Location = New System.Drawing.Point(7, 231)
        Me.TxtBlock.Name = "TxtBlock"
        Me.TxtBlock.ReadOnly = True
        Me.TxtBlock.Size = New System.Drawing.Size(280, 26)
        Me.TxtBlock.TabIndex = 9
        Me.TxtBlock.TabStop = False
        '
        'TxtSubCentre
        '
        Me.TxtSubCentre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSubCentre.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubCentre.Location = New System.Drawing.Point(7, 186)
        Me.TxtSubCentre.Name = "TxtSubCentre"
        Me.TxtSubCentre.ReadOnly = True
        Me.TxtSubCentre.Size = New System.Drawing.Size(280, 26)
        Me.TxtSubCentre.TabIndex = 8
        Me.TxtSubCentre.TabStop = False
        '
        'CmbVillage
        '
        Me.CmbVillage.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbVillage.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbVillage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbVillage.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbVillage.FormattingEnabled = True
        Me.CmbVillage.Location = New System.Drawing.Point(7, 139)
        Me.CmbVillage.Name = "CmbVillage"
        Me.CmbVillage.Size = New System.Drawing.Size(280, 26)
        Me.CmbVillage.TabIndex = 2
        '
        'CmbProjectName
        '
        Me.CmbProjectName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbProjectName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProjectName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProjectName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProjectName.FormattingEnabled = True
        Me.CmbProjectName.Location = New System.Drawing.Point(7, 33)
        Me.CmbProjectName.Name = "CmbProjectName"
        Me.CmbProjectName.Size = New System.Drawing.Size(280, 26)
        Me.CmbProjectName.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 308)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 18)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "District:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Block:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 259)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Taluk:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Sub Centre:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 18)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Village:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Project Name:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 397)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 18)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Motivator Mobile No :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 354)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 18)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Motivator:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 18)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Block Name:"
        '
        'BtnOk
        '
        Me.BtnOk.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(138, 442)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(85, 30)
        Me.BtnOk.TabIndex = 5
        Me.BtnOk.Text = "&Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(222, 442)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 30)
        Me.BtnClose.TabIndex = 6
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'ProjectDetail
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(318, 473)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProjectDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project Detail Master"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbVillage As System.Windows.Forms.ComboBox
    Friend WithEvents CmbProjectName As System.Windows.Forms.ComboBox
    Friend WithEvents TxtBlock As System.Windows.Forms.TextBox
    Friend WithEvents TxtSubCentre As System.Windows.Forms.TextBox
    Friend WithEvents TxtTaluk As System.Windows.Forms.TextBox
    Friend WithEvents TxtDistrict As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TxtMMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtMotivator As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbBlock As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
