<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FeedbackEntry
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbShop = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmbPatientType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtRegNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtAge = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtSex = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtDistrict = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbSalesMan = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ChkMoney = New System.Windows.Forms.CheckBox()
        Me.ChkTime = New System.Windows.Forms.CheckBox()
        Me.ChkQuality = New System.Windows.Forms.CheckBox()
        Me.ChkCostly = New System.Windows.Forms.CheckBox()
        Me.ChkOther = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtReason = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Optical Shop"
        '
        'CmbShop
        '
        Me.CmbShop.Location = New System.Drawing.Point(130, 15)
        Me.CmbShop.Name = "CmbShop"
        Me.CmbShop.Size = New System.Drawing.Size(250, 24)
        Me.CmbShop.TabIndex = 0
        Me.CmbShop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Patient Type"
        '
        'CmbPatientType
        '
        Me.CmbPatientType.Location = New System.Drawing.Point(130, 47)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(150, 24)
        Me.CmbPatientType.TabIndex = 1
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(300, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Date"
        '
        'DTP1
        '
        Me.DTP1.Location = New System.Drawing.Point(345, 47)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(120, 24)
        Me.DTP1.TabIndex = 2
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1.CustomFormat = "dd/MM/yyyy"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Reg. No."
        '
        'TxtRegNo
        '
        Me.TxtRegNo.Location = New System.Drawing.Point(130, 79)
        Me.TxtRegNo.Name = "TxtRegNo"
        Me.TxtRegNo.Size = New System.Drawing.Size(150, 24)
        Me.TxtRegNo.TabIndex = 3
        Me.TxtRegNo.MaxLength = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Patient Name"
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(130, 111)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(335, 24)
        Me.TxtName.TabIndex = 4
        Me.TxtName.MaxLength = 100
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Age"
        '
        'TxtAge
        '
        Me.TxtAge.Location = New System.Drawing.Point(130, 143)
        Me.TxtAge.Name = "TxtAge"
        Me.TxtAge.Size = New System.Drawing.Size(60, 24)
        Me.TxtAge.TabIndex = 5
        Me.TxtAge.MaxLength = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(210, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Sex"
        '
        'TxtSex
        '
        Me.TxtSex.Location = New System.Drawing.Point(250, 143)
        Me.TxtSex.Name = "TxtSex"
        Me.TxtSex.Size = New System.Drawing.Size(80, 24)
        Me.TxtSex.TabIndex = 6
        Me.TxtSex.MaxLength = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Address"
        '
        'TxtAddress
        '
        Me.TxtAddress.Location = New System.Drawing.Point(130, 175)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(335, 24)
        Me.TxtAddress.TabIndex = 7
        Me.TxtAddress.MaxLength = 200
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 210)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "District"
        '
        'TxtDistrict
        '
        Me.TxtDistrict.Location = New System.Drawing.Point(130, 207)
        Me.TxtDistrict.Name = "TxtDistrict"
        Me.TxtDistrict.Size = New System.Drawing.Size(200, 24)
        Me.TxtDistrict.TabIndex = 8
        Me.TxtDistrict.MaxLength = 50
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 242)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Sales Man"
        '
        'CmbSalesMan
        '
        Me.CmbSalesMan.Location = New System.Drawing.Point(130, 239)
        Me.CmbSalesMan.Name = "CmbSalesMan"
        Me.CmbSalesMan.Size = New System.Drawing.Size(250, 24)
        Me.CmbSalesMan.TabIndex = 9
        Me.CmbSalesMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 274)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Not Buying For"
        '
        'ChkMoney
        '
        Me.ChkMoney.AutoSize = True
        Me.ChkMoney.Location = New System.Drawing.Point(130, 271)
        Me.ChkMoney.Name = "ChkMoney"
        Me.ChkMoney.TabIndex = 10
        Me.ChkMoney.Text = "Money"
        '
        'ChkTime
        '
        Me.ChkTime.AutoSize = True
        Me.ChkTime.Location = New System.Drawing.Point(210, 271)
        Me.ChkTime.Name = "ChkTime"
        Me.ChkTime.TabIndex = 11
        Me.ChkTime.Text = "Time"
        '
        'ChkQuality
        '
        Me.ChkQuality.AutoSize = True
        Me.ChkQuality.Location = New System.Drawing.Point(280, 271)
        Me.ChkQuality.Name = "ChkQuality"
        Me.ChkQuality.TabIndex = 12
        Me.ChkQuality.Text = "Quality"
        '
        'ChkCostly
        '
        Me.ChkCostly.AutoSize = True
        Me.ChkCostly.Location = New System.Drawing.Point(360, 271)
        Me.ChkCostly.Name = "ChkCostly"
        Me.ChkCostly.TabIndex = 13
        Me.ChkCostly.Text = "Costly"
        '
        'ChkOther
        '
        Me.ChkOther.AutoSize = True
        Me.ChkOther.Location = New System.Drawing.Point(440, 271)
        Me.ChkOther.Name = "ChkOther"
        Me.ChkOther.TabIndex = 14
        Me.ChkOther.Text = "Other"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 306)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Other Reason"
        '
        'TxtReason
        '
        Me.TxtReason.Location = New System.Drawing.Point(130, 303)
        Me.TxtReason.Name = "TxtReason"
        Me.TxtReason.Size = New System.Drawing.Size(400, 24)
        Me.TxtReason.TabIndex = 15
        Me.TxtReason.Enabled = False
        Me.TxtReason.MaxLength = 200
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(130, 343)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(90, 30)
        Me.BtnSave.TabIndex = 16
        Me.BtnSave.Text = "&Save"
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(225, 343)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(90, 30)
        Me.BtnClear.TabIndex = 17
        Me.BtnClear.Text = "C&lear"
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(320, 343)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(90, 30)
        Me.BtnClose.TabIndex = 18
        Me.BtnClose.Text = "&Close"
        '
        'FeedbackEntry
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 390)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TxtReason)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ChkOther)
        Me.Controls.Add(Me.ChkCostly)
        Me.Controls.Add(Me.ChkQuality)
        Me.Controls.Add(Me.ChkTime)
        Me.Controls.Add(Me.ChkMoney)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CmbSalesMan)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtDistrict)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtAddress)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtSex)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtAge)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtRegNo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DTP1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmbPatientType)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbShop)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FeedbackEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Feedback Taking"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbShop As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbPatientType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtRegNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtAge As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtSex As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtDistrict As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbSalesMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ChkMoney As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTime As System.Windows.Forms.CheckBox
    Friend WithEvents ChkQuality As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCostly As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOther As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtReason As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
