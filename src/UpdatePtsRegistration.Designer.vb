<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdatePtsRegistration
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
        Me.TxtMRNo = New System.Windows.Forms.TextBox
        Me.BtnSearch = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LblTxtPatientName = New System.Windows.Forms.Label
        Me.TxtPatientName = New System.Windows.Forms.TextBox
        Me.LblTxtNOK = New System.Windows.Forms.Label
        Me.TxtNOK = New System.Windows.Forms.TextBox
        Me.LblDTPDOB = New System.Windows.Forms.Label
        Me.DTPDOB = New System.Windows.Forms.DateTimePicker
        Me.RDBMale = New System.Windows.Forms.RadioButton
        Me.RDBFemale = New System.Windows.Forms.RadioButton
        Me.LblTxtMobileNo = New System.Windows.Forms.Label
        Me.TxtMobileNo = New System.Windows.Forms.TextBox
        Me.LblTxtEmailID = New System.Windows.Forms.Label
        Me.TxtEmailID = New System.Windows.Forms.TextBox
        Me.LblTxtDoor = New System.Windows.Forms.Label
        Me.TxtDoor = New System.Windows.Forms.TextBox
        Me.LblTxtLocality = New System.Windows.Forms.Label
        Me.TxtLocality = New System.Windows.Forms.TextBox
        Me.LblTxtTownCity = New System.Windows.Forms.Label
        Me.TxtTownCity = New System.Windows.Forms.TextBox
        Me.LblTxtPinCode = New System.Windows.Forms.Label
        Me.TxtPinCode = New System.Windows.Forms.TextBox
        Me.LblTxtPhoneNo = New System.Windows.Forms.Label
        Me.TxtPhoneNo = New System.Windows.Forms.TextBox
        Me.BtnUpdate = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtMRNo)
        Me.GroupBox1.Controls.Add(Me.BtnSearch)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Patient"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "MR No.:"
        '
        'TxtMRNo
        '
        Me.TxtMRNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMRNo.Location = New System.Drawing.Point(70, 22)
        Me.TxtMRNo.Name = "TxtMRNo"
        Me.TxtMRNo.Size = New System.Drawing.Size(150, 26)
        Me.TxtMRNo.TabIndex = 2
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblTxtPatientName)
        Me.GroupBox2.Controls.Add(Me.TxtPatientName)
        Me.GroupBox2.Controls.Add(Me.LblTxtNOK)
        Me.GroupBox2.Controls.Add(Me.TxtNOK)
        Me.GroupBox2.Controls.Add(Me.LblDTPDOB)
        Me.GroupBox2.Controls.Add(Me.DTPDOB)
        Me.GroupBox2.Controls.Add(Me.RDBMale)
        Me.GroupBox2.Controls.Add(Me.RDBFemale)
        Me.GroupBox2.Controls.Add(Me.LblTxtMobileNo)
        Me.GroupBox2.Controls.Add(Me.TxtMobileNo)
        Me.GroupBox2.Controls.Add(Me.LblTxtEmailID)
        Me.GroupBox2.Controls.Add(Me.TxtEmailID)
        Me.GroupBox2.Controls.Add(Me.LblTxtDoor)
        Me.GroupBox2.Controls.Add(Me.TxtDoor)
        Me.GroupBox2.Controls.Add(Me.LblTxtLocality)
        Me.GroupBox2.Controls.Add(Me.TxtLocality)
        Me.GroupBox2.Controls.Add(Me.LblTxtTownCity)
        Me.GroupBox2.Controls.Add(Me.TxtTownCity)
        Me.GroupBox2.Controls.Add(Me.LblTxtPinCode)
        Me.GroupBox2.Controls.Add(Me.TxtPinCode)
        Me.GroupBox2.Controls.Add(Me.LblTxtPhoneNo)
        Me.GroupBox2.Controls.Add(Me.TxtPhoneNo)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(800, 200)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.Text = "Registration Detail"
        '
        'LblTxtPatientName
        '
        Me.LblTxtPatientName.AutoSize = True
        Me.LblTxtPatientName.Location = New System.Drawing.Point(8, 26)
        Me.LblTxtPatientName.Name = "LblTxtPatientName"
        Me.LblTxtPatientName.TabIndex = 5
        Me.LblTxtPatientName.Text = "Patient Name:"
        '
        'TxtPatientName
        '
        Me.TxtPatientName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPatientName.Location = New System.Drawing.Point(130, 22)
        Me.TxtPatientName.Name = "TxtPatientName"
        Me.TxtPatientName.Size = New System.Drawing.Size(250, 26)
        Me.TxtPatientName.TabIndex = 6
        '
        'LblTxtNOK
        '
        Me.LblTxtNOK.AutoSize = True
        Me.LblTxtNOK.Location = New System.Drawing.Point(8, 58)
        Me.LblTxtNOK.Name = "LblTxtNOK"
        Me.LblTxtNOK.TabIndex = 7
        Me.LblTxtNOK.Text = "Next of Kin:"
        '
        'TxtNOK
        '
        Me.TxtNOK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNOK.Location = New System.Drawing.Point(130, 54)
        Me.TxtNOK.Name = "TxtNOK"
        Me.TxtNOK.Size = New System.Drawing.Size(250, 26)
        Me.TxtNOK.TabIndex = 8
        '
        'LblDTPDOB
        '
        Me.LblDTPDOB.AutoSize = True
        Me.LblDTPDOB.Location = New System.Drawing.Point(8, 90)
        Me.LblDTPDOB.Name = "LblDTPDOB"
        Me.LblDTPDOB.TabIndex = 9
        Me.LblDTPDOB.Text = "Date of Birth:"
        '
        'DTPDOB
        '
        Me.DTPDOB.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPDOB.Location = New System.Drawing.Point(130, 86)
        Me.DTPDOB.Name = "DTPDOB"
        Me.DTPDOB.Size = New System.Drawing.Size(122, 26)
        Me.DTPDOB.TabIndex = 10
        '
        'RDBMale
        '
        Me.RDBMale.AutoSize = True
        Me.RDBMale.Checked = True
        Me.RDBMale.Location = New System.Drawing.Point(260, 88)
        Me.RDBMale.Name = "RDBMale"
        Me.RDBMale.TabIndex = 11
        Me.RDBMale.Text = "Male"
        '
        'RDBFemale
        '
        Me.RDBFemale.AutoSize = True
        Me.RDBFemale.Location = New System.Drawing.Point(320, 88)
        Me.RDBFemale.Name = "RDBFemale"
        Me.RDBFemale.TabIndex = 12
        Me.RDBFemale.Text = "Female"
        '
        'LblTxtMobileNo
        '
        Me.LblTxtMobileNo.AutoSize = True
        Me.LblTxtMobileNo.Location = New System.Drawing.Point(8, 122)
        Me.LblTxtMobileNo.Name = "LblTxtMobileNo"
        Me.LblTxtMobileNo.TabIndex = 13
        Me.LblTxtMobileNo.Text = "Mobile No.:"
        '
        'TxtMobileNo
        '
        Me.TxtMobileNo.Location = New System.Drawing.Point(130, 118)
        Me.TxtMobileNo.Name = "TxtMobileNo"
        Me.TxtMobileNo.Size = New System.Drawing.Size(250, 26)
        Me.TxtMobileNo.TabIndex = 14
        '
        'LblTxtEmailID
        '
        Me.LblTxtEmailID.AutoSize = True
        Me.LblTxtEmailID.Location = New System.Drawing.Point(8, 154)
        Me.LblTxtEmailID.Name = "LblTxtEmailID"
        Me.LblTxtEmailID.TabIndex = 15
        Me.LblTxtEmailID.Text = "E-mail ID:"
        '
        'TxtEmailID
        '
        Me.TxtEmailID.Location = New System.Drawing.Point(130, 150)
        Me.TxtEmailID.Name = "TxtEmailID"
        Me.TxtEmailID.Size = New System.Drawing.Size(250, 26)
        Me.TxtEmailID.TabIndex = 16
        '
        'LblTxtDoor
        '
        Me.LblTxtDoor.AutoSize = True
        Me.LblTxtDoor.Location = New System.Drawing.Point(398, 26)
        Me.LblTxtDoor.Name = "LblTxtDoor"
        Me.LblTxtDoor.TabIndex = 17
        Me.LblTxtDoor.Text = "Door:"
        '
        'TxtDoor
        '
        Me.TxtDoor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDoor.Location = New System.Drawing.Point(520, 22)
        Me.TxtDoor.Name = "TxtDoor"
        Me.TxtDoor.Size = New System.Drawing.Size(250, 26)
        Me.TxtDoor.TabIndex = 18
        '
        'LblTxtLocality
        '
        Me.LblTxtLocality.AutoSize = True
        Me.LblTxtLocality.Location = New System.Drawing.Point(398, 58)
        Me.LblTxtLocality.Name = "LblTxtLocality"
        Me.LblTxtLocality.TabIndex = 19
        Me.LblTxtLocality.Text = "Locality:"
        '
        'TxtLocality
        '
        Me.TxtLocality.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLocality.Location = New System.Drawing.Point(520, 54)
        Me.TxtLocality.Name = "TxtLocality"
        Me.TxtLocality.Size = New System.Drawing.Size(250, 26)
        Me.TxtLocality.TabIndex = 20
        '
        'LblTxtTownCity
        '
        Me.LblTxtTownCity.AutoSize = True
        Me.LblTxtTownCity.Location = New System.Drawing.Point(398, 90)
        Me.LblTxtTownCity.Name = "LblTxtTownCity"
        Me.LblTxtTownCity.TabIndex = 21
        Me.LblTxtTownCity.Text = "Town/City:"
        '
        'TxtTownCity
        '
        Me.TxtTownCity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTownCity.Location = New System.Drawing.Point(520, 86)
        Me.TxtTownCity.Name = "TxtTownCity"
        Me.TxtTownCity.Size = New System.Drawing.Size(250, 26)
        Me.TxtTownCity.TabIndex = 22
        '
        'LblTxtPinCode
        '
        Me.LblTxtPinCode.AutoSize = True
        Me.LblTxtPinCode.Location = New System.Drawing.Point(398, 122)
        Me.LblTxtPinCode.Name = "LblTxtPinCode"
        Me.LblTxtPinCode.TabIndex = 23
        Me.LblTxtPinCode.Text = "Pin Code:"
        '
        'TxtPinCode
        '
        Me.TxtPinCode.Location = New System.Drawing.Point(520, 118)
        Me.TxtPinCode.Name = "TxtPinCode"
        Me.TxtPinCode.Size = New System.Drawing.Size(120, 26)
        Me.TxtPinCode.TabIndex = 24
        '
        'LblTxtPhoneNo
        '
        Me.LblTxtPhoneNo.AutoSize = True
        Me.LblTxtPhoneNo.Location = New System.Drawing.Point(398, 154)
        Me.LblTxtPhoneNo.Name = "LblTxtPhoneNo"
        Me.LblTxtPhoneNo.TabIndex = 25
        Me.LblTxtPhoneNo.Text = "Phone No.:"
        '
        'TxtPhoneNo
        '
        Me.TxtPhoneNo.Location = New System.Drawing.Point(520, 150)
        Me.TxtPhoneNo.Name = "TxtPhoneNo"
        Me.TxtPhoneNo.Size = New System.Drawing.Size(250, 26)
        Me.TxtPhoneNo.TabIndex = 26
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Enabled = False
        Me.BtnUpdate.Location = New System.Drawing.Point(610, 270)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(85, 30)
        Me.BtnUpdate.TabIndex = 27
        Me.BtnUpdate.Text = "&Update"
        Me.BtnUpdate.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(701, 270)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 30)
        Me.BtnClose.TabIndex = 28
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'UpdatePtsRegistration
        '
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.AcceptButton = Me.BtnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(800, 310)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UpdatePtsRegistration"
        Me.Text = "Update Registration"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtMRNo As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblTxtPatientName As System.Windows.Forms.Label
    Friend WithEvents TxtPatientName As System.Windows.Forms.TextBox
    Friend WithEvents LblTxtNOK As System.Windows.Forms.Label
    Friend WithEvents TxtNOK As System.Windows.Forms.TextBox
    Friend WithEvents LblDTPDOB As System.Windows.Forms.Label
    Friend WithEvents DTPDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents RDBMale As System.Windows.Forms.RadioButton
    Friend WithEvents RDBFemale As System.Windows.Forms.RadioButton
    Friend WithEvents LblTxtMobileNo As System.Windows.Forms.Label
    Friend WithEvents TxtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents LblTxtEmailID As System.Windows.Forms.Label
    Friend WithEvents TxtEmailID As System.Windows.Forms.TextBox
    Friend WithEvents LblTxtDoor As System.Windows.Forms.Label
    Friend WithEvents TxtDoor As System.Windows.Forms.TextBox
    Friend WithEvents LblTxtLocality As System.Windows.Forms.Label
    Friend WithEvents TxtLocality As System.Windows.Forms.TextBox
    Friend WithEvents LblTxtTownCity As System.Windows.Forms.Label
    Friend WithEvents TxtTownCity As System.Windows.Forms.TextBox
    Friend WithEvents LblTxtPinCode As System.Windows.Forms.Label
    Friend WithEvents TxtPinCode As System.Windows.Forms.TextBox
    Friend WithEvents LblTxtPhoneNo As System.Windows.Forms.Label
    Friend WithEvents TxtPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents BtnUpdate As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
