<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CataractDetail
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BtnOk = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.MTxtBloodSugar = New System.Windows.Forms.MaskedTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbFundasType = New System.Windows.Forms.ComboBox
        Me.ChkTypeofCataract = New System.Windows.Forms.CheckedListBox
        Me.MTxtAxialLength = New System.Windows.Forms.MaskedTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MTxtK2 = New System.Windows.Forms.MaskedTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.MTxtK1 = New System.Windows.Forms.MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblSurgery = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnOk)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 353)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(282, 42)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'BtnOk
        '
        Me.BtnOk.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(85, 12)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(92, 29)
        Me.BtnOk.TabIndex = 6
        Me.BtnOk.Text = "&Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MTxtBloodSugar)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.CmbFundasType)
        Me.GroupBox3.Controls.Add(Me.ChkTypeofCataract)
        Me.GroupBox3.Controls.Add(Me.MTxtAxialLength)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.MTxtK2)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.MTxtK1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(10, 32)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(282, 328)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'MTxtBloodSugar
        '
        Me.MTxtBloodSugar.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtBloodSugar.Location = New System.Drawing.Point(162, 288)
        Me.MTxtBloodSugar.Mask = "000"
        Me.MTxtBloodSugar.Name = "MTxtBloodSugar"
        Me.MTxtBloodSugar.Size = New System.Drawing.Size(103, 27)
        Me.MTxtBloodSugar.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(158, 266)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 19)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Blood Sugar:"
        '
        'CmbFundasType
        '
        Me.CmbFundasType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbFundasType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFundasType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFundasType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFundasType.FormattingEnabled = True
        Me.CmbFundasType.Location = New System.Drawing.Point(6, 177)
        Me.CmbFundasType.Name = "CmbFundasType"
        Me.CmbFundasType.Size = New System.Drawing.Size(259, 27)
        Me.CmbFundasType.TabIndex = 1
        '
        'ChkTypeofCataract
        '
        Me.ChkTypeofCataract.CheckOnClick = True
        Me.ChkTypeofCataract.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTypeofCataract.FormattingEnabled = True
        Me.ChkTypeofCataract.Location = New System.Drawing.Point(6, 38)
        Me.ChkTypeofCataract.Name = "ChkTypeofCataract"
        Me.ChkTypeofCataract.Size = New System.Drawing.Size(259, 114)
        Me.ChkTypeofCataract.TabIndex = 0
        '
        'MTxtAxialLength
        '
        Me.MTxtAxialLength.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtAxialLength.Location = New System.Drawing.Point(6, 288)
        Me.MTxtAxialLength.Mask = "00.00"
        Me.MTxtAxialLength.Name = "MTxtAxialLength"
        Me.MTxtAxialLength.Size = New System.Drawing.Size(103, 27)
        Me.MTxtAxialLength.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 266)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 19)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Axial Length:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 19)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Fundus Type:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Type of Cataract:"
        '
        'MTxtK2
        '
        Me.MTxtK2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtK2.Location = New System.Drawing.Point(162, 231)
        Me.MTxtK2.Mask = "00.00@000"
        Me.MTxtK2.Name = "MTxtK2"
        Me.MTxtK2.Size = New System.Drawing.Size(103, 27)
        Me.MTxtK2.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(158, 209)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 19)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "K2 Reading:"
        '
        'MTxtK1
        '
        Me.MTxtK1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTxtK1.Location = New System.Drawing.Point(6, 231)
        Me.MTxtK1.Mask = "00.00@000"
        Me.MTxtK1.Name = "MTxtK1"
        Me.MTxtK1.Size = New System.Drawing.Size(103, 27)
        Me.MTxtK1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 209)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "K1 Reading:"
        '
        'LblSurgery
        '
        Me.LblSurgery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSurgery.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSurgery.ForeColor = System.Drawing.Color.Blue
        Me.LblSurgery.Location = New System.Drawing.Point(10, 8)
        Me.LblSurgery.Name = "LblSurgery"
        Me.LblSurgery.Size = New System.Drawing.Size(282, 31)
        Me.LblSurgery.TabIndex = 4
        Me.LblSurgery.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CataractDetail
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 400)
        Me.Controls.Add(Me.LblSurgery)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CataractDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CATARACT DETAIL"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LblSurgery As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkTypeofCataract As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MTxtK2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MTxtK1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MTxtAxialLength As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MTxtBloodSugar As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbFundasType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
End Class
