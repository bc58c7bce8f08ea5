<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CorporateDetailMaster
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
        Me.TxtCorporateDetail = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtCorporateContactPerson = New System.Windows.Forms.TextBox
        Me.TxtCorporateState = New System.Windows.Forms.TextBox
        Me.TxtCorporateDistrict = New System.Windows.Forms.TextBox
        Me.TxtCorporateAddress = New System.Windows.Forms.TextBox
        Me.CmbCorporateName = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.TxtCorporateCreditAmount = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(67, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Corporate Detail Master"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtCorporateCreditAmount)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TxtCorporateDetail)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtCorporateContactPerson)
        Me.GroupBox1.Controls.Add(Me.TxtCorporateState)
        Me.GroupBox1.Controls.Add(Me.TxtCorporateDistrict)
        Me.GroupBox1.Controls.Add(Me.TxtCorporateAddress)
        Me.GroupBox1.Controls.Add(Me.CmbCorporateName)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(1, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(287, 355)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'TxtCorporateDetail
        '
        Me.TxtCorporateDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCorporateDetail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCorporateDetail.Location = New System.Drawing.Point(4, 129)
        Me.TxtCorporateDetail.Name = "TxtCorporateDetail"
        Me.TxtCorporateDetail.ReadOnly = True
        Me.TxtCorporateDetail.Size = New System.Drawing.Size(280, 26)
        Me.TxtCorporateDetail.TabIndex = 13
        Me.TxtCorporateDetail.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 18)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Corporate Datail:"
        '
        'TxtCorporateContactPerson
        '
        Me.TxtCorporateContactPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCorporateContactPerson.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCorporateContactPerson.Location = New System.Drawing.Point(4, 322)
        Me.TxtCorporateContactPerson.Name = "TxtCorporateContactPerson"
        Me.TxtCorporateContactPerson.ReadOnly = True
        Me.TxtCorporateContactPerson.Size = New System.Drawing.Size(280, 26)
        Me.TxtCorporateContactPerson.TabIndex = 11
        Me.TxtCorporateContactPerson.TabStop = False
        '
        'TxtCorporateState
        '
        Me.TxtCorporateState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCorporateState.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCorporateState.Location = New System.Drawing.Point(4, 274)
        Me.TxtCorporateState.Name = "TxtCorporateState"
        Me.TxtCorporateState.ReadOnly = True
        Me.TxtCorporateState.Size = New System.Drawing.Size(280, 26)
        Me.TxtCorporateState.TabIndex = 10
        Me.TxtCorporateState.TabStop = False
        '
        'TxtCorporateDistrict
        '
        Me.TxtCorporateDistrict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCorporateDistrict.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCorporateDistrict.Location = New System.Drawing.Point(4, 227)
        Me.TxtCorporateDistrict.Name = "TxtCorporateDistrict"
        Me.TxtCorporateDistrict.ReadOnly = True
        Me.TxtCorporateDistrict.Size = New System.Drawing.Size(280, 26)
        Me.TxtCorporateDistrict.TabIndex = 9
        Me.TxtCorporateDistrict.TabStop = False
        '
        'TxtCorporateAddress
        '
        Me.TxtCorporateAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCorporateAddress.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCorporateAddress.Location = New System.Drawing.Point(4, 178)
        Me.TxtCorporateAddress.Name = "TxtCorporateAddress"
        Me.TxtCorporateAddress.ReadOnly = True
        Me.TxtCorporateAddress.Size = New System.Drawing.Size(280, 26)
        Me.TxtCorporateAddress.TabIndex = 8
        Me.TxtCorporateAddress.TabStop = False
        '
        'CmbCorporateName
        '
        Me.CmbCorporateName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbCorporateName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbCorporateName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCorporateName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCorporateName.FormattingEnabled = True
        Me.CmbCorporateName.Location = New System.Drawing.Point(4, 81)
        Me.CmbCorporateName.Name = "CmbCorporateName"
        Me.CmbCorporateName.Size = New System.Drawing.Size(280, 26)
        Me.CmbCorporateName.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(1, 303)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 18)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Contact Person:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 207)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "District:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 255)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "State:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Corporate Address:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 18)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Corporate Name:"
        '
        'BtnOk
        '
        Me.BtnOk.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(120, 377)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(85, 30)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.Text = "&Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(204, 377)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 30)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TxtCorporateCreditAmount
        '
        Me.TxtCorporateCreditAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCorporateCreditAmount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCorporateCreditAmount.Location = New System.Drawing.Point(4, 32)
        Me.TxtCorporateCreditAmount.Name = "TxtCorporateCreditAmount"
        Me.TxtCorporateCreditAmount.ReadOnly = True
        Me.TxtCorporateCreditAmount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCorporateCreditAmount.Size = New System.Drawing.Size(280, 26)
        Me.TxtCorporateCreditAmount.TabIndex = 15
        Me.TxtCorporateCreditAmount.TabStop = False
        Me.TxtCorporateCreditAmount.Text = "Rs. 0 only"
        Me.TxtCorporateCreditAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Corporate Credit Amount:"
        '
        'CorporateDetailMaster
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(292, 407)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CorporateDetailMaster"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Corporate Detail Master"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbCorporateName As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCorporateDistrict As System.Windows.Forms.TextBox
    Friend WithEvents TxtCorporateAddress As System.Windows.Forms.TextBox
    Friend WithEvents TxtCorporateState As System.Windows.Forms.TextBox
    Friend WithEvents TxtCorporateContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TxtCorporateDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtCorporateCreditAmount As System.Windows.Forms.TextBox
End Class
