<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionForm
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
    'The fields are declared in OptionForm.vb and OptionForm.Edit.vb; only the buttons are declared here.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtRecieptNo1 = New System.Windows.Forms.MaskedTextBox()
        Me.TxtRecieptNo2 = New System.Windows.Forms.MaskedTextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.LblTotalDonator = New System.Windows.Forms.Label()
        Me.BtnEnable = New System.Windows.Forms.Button()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.LblStateCountry = New System.Windows.Forms.Label()
        Me.TxtIDNO = New System.Windows.Forms.TextBox()
        Me.TxtReciept_NO = New System.Windows.Forms.TextBox()
        Me.MtxtNewReceiptNo = New System.Windows.Forms.MaskedTextBox()
        Me.DtpDonationDate = New System.Windows.Forms.DateTimePicker()
        Me.CmbDonationHead = New System.Windows.Forms.ComboBox()
        Me.CmbDonatefor = New System.Windows.Forms.ComboBox()
        Me.TxtRemark = New System.Windows.Forms.TextBox()
        Me.TxtAmount = New System.Windows.Forms.TextBox()
        Me.CmbVia = New System.Windows.Forms.ComboBox()
        Me.TxtCheckDraftNo = New System.Windows.Forms.TextBox()
        Me.DTPDraftDate = New System.Windows.Forms.DateTimePicker()
        Me.CmbBankName = New System.Windows.Forms.ComboBox()
        Me.CmbDonationCentre = New System.Windows.Forms.ComboBox()
        Me.CmbCompanyName = New System.Windows.Forms.ComboBox()
        Me.DtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.TxtNOK = New System.Windows.Forms.TextBox()
        Me.MS_DOB = New System.Windows.Forms.MaskedTextBox()
        Me.CmbSex = New System.Windows.Forms.ComboBox()
        Me.MS_Age = New System.Windows.Forms.MaskedTextBox()
        Me.TxtAddress1 = New System.Windows.Forms.TextBox()
        Me.TxtAddress2 = New System.Windows.Forms.TextBox()
        Me.TxtAddress3 = New System.Windows.Forms.TextBox()
        Me.CmbDistrict = New System.Windows.Forms.ComboBox()
        Me.MS_Pincode = New System.Windows.Forms.MaskedTextBox()
        Me.TxtPhoneNo1 = New System.Windows.Forms.TextBox()
        Me.TxtPhoneNo2 = New System.Windows.Forms.TextBox()
        Me.Txt_MobNo1 = New System.Windows.Forms.TextBox()
        Me.Txt_MobNo2 = New System.Windows.Forms.TextBox()
        Me.TxtEmail1 = New System.Windows.Forms.TextBox()
        Me.TxtEmail2 = New System.Windows.Forms.TextBox()
        Me.TxtFax1 = New System.Windows.Forms.TextBox()
        Me.TxtFax2 = New System.Windows.Forms.TextBox()
        Me.TxtQualification = New System.Windows.Forms.ComboBox()
        Me.TxtProfession = New System.Windows.Forms.ComboBox()
        Me.TxtGroup = New System.Windows.Forms.ComboBox()
        Me.TxtPANNo = New System.Windows.Forms.TextBox()
        Me.TxtFamily = New System.Windows.Forms.ComboBox()
        Me.TxtOfficialAddress = New System.Windows.Forms.TextBox()
        Me.TxtCPName = New System.Windows.Forms.TextBox()
        Me.TxtCPCellNo = New System.Windows.Forms.TextBox()
        Me.TxtCPOfficeNo = New System.Windows.Forms.TextBox()
        Me.TxtCPEmailID = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        'OptionForm.Edit names the Enable and Save buttons BtnEdit and BtnSaveEdit.
        Me.BtnEdit = Me.BtnEnable
        Me.BtnSaveEdit = Me.Btn_Save
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtRecieptNo1
        '
        Me.TxtRecieptNo1.Location = New System.Drawing.Point(10, 8)
        Me.TxtRecieptNo1.Name = "TxtRecieptNo1"
        Me.TxtRecieptNo1.Size = New System.Drawing.Size(80, 26)
        Me.TxtRecieptNo1.TabIndex = 0
        Me.TxtRecieptNo1.Mask = "99999999"
        '
        'TxtRecieptNo2
        '
        Me.TxtRecieptNo2.Location = New System.Drawing.Point(96, 8)
        Me.TxtRecieptNo2.Name = "TxtRecieptNo2"
        Me.TxtRecieptNo2.Size = New System.Drawing.Size(80, 26)
        Me.TxtRecieptNo2.TabIndex = 1
        Me.TxtRecieptNo2.Mask = "99999999"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(182, 8)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(70, 26)
        Me.Button13.TabIndex = 2
        Me.Button13.Text = "&Search"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(258, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 26)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "<<"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(304, 8)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 26)
        Me.Button9.TabIndex = 4
        Me.Button9.Text = "<"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(350, 8)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 26)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = ">"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(396, 8)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(40, 26)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = ">>"
        '
        'LblTotalDonator
        '
        Me.LblTotalDonator.Location = New System.Drawing.Point(442, 8)
        Me.LblTotalDonator.Name = "LblTotalDonator"
        Me.LblTotalDonator.Size = New System.Drawing.Size(50, 26)
        Me.LblTotalDonator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblTotalDonator.Text = "0"
        '
        'BtnEnable
        '
        Me.BtnEnable.Location = New System.Drawing.Point(498, 8)
        Me.BtnEnable.Name = "BtnEnable"
        Me.BtnEnable.Size = New System.Drawing.Size(70, 26)
        Me.BtnEnable.TabIndex = 7
        Me.BtnEnable.Enabled = False
        Me.BtnEnable.Text = "&Enable"
        '
        'Btn_Save
        '
        Me.Btn_Save.Location = New System.Drawing.Point(574, 8)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(70, 26)
        Me.Btn_Save.TabIndex = 8
        Me.Btn_Save.Enabled = False
        Me.Btn_Save.Text = "Sa&ve"
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(650, 8)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(120, 26)
        Me.Btn_Cancel.TabIndex = 9
        Me.Btn_Cancel.Enabled = False
        Me.Btn_Cancel.Text = "&Cancel Donation"
        '
        'LblStateCountry
        '
        Me.LblStateCountry.Location = New System.Drawing.Point(776, 8)
        Me.LblStateCountry.Name = "LblStateCountry"
        Me.LblStateCountry.Size = New System.Drawing.Size(150, 26)
        Me.LblStateCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtIDNO
        '
        Me.TxtIDNO.Location = New System.Drawing.Point(10, 45)
        Me.TxtIDNO.Name = "TxtIDNO"
        Me.TxtIDNO.Size = New System.Drawing.Size(240, 24)
        Me.TxtIDNO.TabIndex = 10
        '
        'TxtReciept_NO
        '
        Me.TxtReciept_NO.Location = New System.Drawing.Point(10, 73)
        Me.TxtReciept_NO.Name = "TxtReciept_NO"
        Me.TxtReciept_NO.Size = New System.Drawing.Size(240, 24)
        Me.TxtReciept_NO.TabIndex = 11
        '
        'MtxtNewReceiptNo
        '
        Me.MtxtNewReceiptNo.Location = New System.Drawing.Point(10, 101)
        Me.MtxtNewReceiptNo.Name = "MtxtNewReceiptNo"
        Me.MtxtNewReceiptNo.Size = New System.Drawing.Size(240, 24)
        Me.MtxtNewReceiptNo.TabIndex = 12
        '
        'DtpDonationDate
        '
        Me.DtpDonationDate.Location = New System.Drawing.Point(10, 129)
        Me.DtpDonationDate.Name = "DtpDonationDate"
        Me.DtpDonationDate.Size = New System.Drawing.Size(240, 24)
        Me.DtpDonationDate.TabIndex = 13
        Me.DtpDonationDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'CmbDonationHead
        '
        Me.CmbDonationHead.Location = New System.Drawing.Point(10, 157)
        Me.CmbDonationHead.Name = "CmbDonationHead"
        Me.CmbDonationHead.Size = New System.Drawing.Size(240, 24)
        Me.CmbDonationHead.TabIndex = 14
        '
        'CmbDonatefor
        '
        Me.CmbDonatefor.Location = New System.Drawing.Point(10, 185)
        Me.CmbDonatefor.Name = "CmbDonatefor"
        Me.CmbDonatefor.Size = New System.Drawing.Size(240, 24)
        Me.CmbDonatefor.TabIndex = 15
        '
        'TxtRemark
        '
        Me.TxtRemark.Location = New System.Drawing.Point(10, 213)
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.Size = New System.Drawing.Size(240, 24)
        Me.TxtRemark.TabIndex = 16
        '
        'TxtAmount
        '
        Me.TxtAmount.Location = New System.Drawing.Point(10, 241)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Size = New System.Drawing.Size(240, 24)
        Me.TxtAmount.TabIndex = 17
        '
        'CmbVia
        '
        Me.CmbVia.Location = New System.Drawing.Point(10, 269)
        Me.CmbVia.Name = "CmbVia"
        Me.CmbVia.Size = New System.Drawing.Size(240, 24)
        Me.CmbVia.TabIndex = 18
        '
        'TxtCheckDraftNo
        '
        Me.TxtCheckDraftNo.Location = New System.Drawing.Point(10, 297)
        Me.TxtCheckDraftNo.Name = "TxtCheckDraftNo"
        Me.TxtCheckDraftNo.Size = New System.Drawing.Size(240, 24)
        Me.TxtCheckDraftNo.TabIndex = 19
        '
        'DTPDraftDate
        '
        Me.DTPDraftDate.Location = New System.Drawing.Point(10, 325)
        Me.DTPDraftDate.Name = "DTPDraftDate"
        Me.DTPDraftDate.Size = New System.Drawing.Size(240, 24)
        Me.DTPDraftDate.TabIndex = 20
        Me.DTPDraftDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'CmbBankName
        '
        Me.CmbBankName.Location = New System.Drawing.Point(260, 45)
        Me.CmbBankName.Name = "CmbBankName"
        Me.CmbBankName.Size = New System.Drawing.Size(240, 24)
        Me.CmbBankName.TabIndex = 21
        '
        'CmbDonationCentre
        '
        Me.CmbDonationCentre.Location = New System.Drawing.Point(260, 73)
        Me.CmbDonationCentre.Name = "CmbDonationCentre"
        Me.CmbDonationCentre.Size = New System.Drawing.Size(240, 24)
        Me.CmbDonationCentre.TabIndex = 22
        '
        'CmbCompanyName
        '
        Me.CmbCompanyName.Location = New System.Drawing.Point(260, 101)
        Me.CmbCompanyName.Name = "CmbCompanyName"
        Me.CmbCompanyName.Size = New System.Drawing.Size(240, 24)
        Me.CmbCompanyName.TabIndex = 23
        '
        'DtpRegDate
        '
        Me.DtpRegDate.Location = New System.Drawing.Point(260, 129)
        Me.DtpRegDate.Name = "DtpRegDate"
        Me.DtpRegDate.Size = New System.Drawing.Size(240, 24)
        Me.DtpRegDate.TabIndex = 24
        Me.DtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpRegDate.Enabled = False
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(260, 157)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(240, 24)
        Me.TxtName.TabIndex = 25
        Me.TxtName.Enabled = False
        '
        'TxtNOK
        '
        Me.TxtNOK.Location = New System.Drawing.Point(260, 185)
        Me.TxtNOK.Name = "TxtNOK"
        Me.TxtNOK.Size = New System.Drawing.Size(240, 24)
        Me.TxtNOK.TabIndex = 26
        Me.TxtNOK.Enabled = False
        '
        'MS_DOB
        '
        Me.MS_DOB.Location = New System.Drawing.Point(260, 213)
        Me.MS_DOB.Name = "MS_DOB"
        Me.MS_DOB.Size = New System.Drawing.Size(240, 24)
        Me.MS_DOB.TabIndex = 27
        Me.MS_DOB.Enabled = False
        '
        'CmbSex
        '
        Me.CmbSex.Location = New System.Drawing.Point(260, 241)
        Me.CmbSex.Name = "CmbSex"
        Me.CmbSex.Size = New System.Drawing.Size(240, 24)
        Me.CmbSex.TabIndex = 28
        Me.CmbSex.Items.AddRange(New Object() {"Male", "Female"})
        Me.CmbSex.Enabled = False
        '
        'MS_Age
        '
        Me.MS_Age.Location = New System.Drawing.Point(260, 269)
        Me.MS_Age.Name = "MS_Age"
        Me.MS_Age.Size = New System.Drawing.Size(240, 24)
        Me.MS_Age.TabIndex = 29
        Me.MS_Age.Enabled = False
        '
        'TxtAddress1
        '
        Me.TxtAddress1.Location = New System.Drawing.Point(260, 297)
        Me.TxtAddress1.Name = "TxtAddress1"
        Me.TxtAddress1.Size = New System.Drawing.Size(240, 24)
        Me.TxtAddress1.TabIndex = 30
        Me.TxtAddress1.Enabled = False
        '
        'TxtAddress2
        '
        Me.TxtAddress2.Location = New System.Drawing.Point(260, 325)
        Me.TxtAddress2.Name = "TxtAddress2"
        Me.TxtAddress2.Size = New System.Drawing.Size(240, 24)
        Me.TxtAddress2.TabIndex = 31
        Me.TxtAddress2.Enabled = False
        '
        'TxtAddress3
        '
        Me.TxtAddress3.Location = New System.Drawing.Point(510, 45)
        Me.TxtAddress3.Name = "TxtAddress3"
        Me.TxtAddress3.Size = New System.Drawing.Size(240, 24)
        Me.TxtAddress3.TabIndex = 32
        Me.TxtAddress3.Enabled = False
        '
        'CmbDistrict
        '
        Me.CmbDistrict.Location = New System.Drawing.Point(510, 73)
        Me.CmbDistrict.Name = "CmbDistrict"
        Me.CmbDistrict.Size = New System.Drawing.Size(240, 24)
        Me.CmbDistrict.TabIndex = 33
        Me.CmbDistrict.Enabled = False
        '
        'MS_Pincode
        '
        Me.MS_Pincode.Location = New System.Drawing.Point(510, 101)
        Me.MS_Pincode.Name = "MS_Pincode"
        Me.MS_Pincode.Size = New System.Drawing.Size(240, 24)
        Me.MS_Pincode.TabIndex = 34
        Me.MS_Pincode.Enabled = False
        '
        'TxtPhoneNo1
        '
        Me.TxtPhoneNo1.Location = New System.Drawing.Point(510, 129)
        Me.TxtPhoneNo1.Name = "TxtPhoneNo1"
        Me.TxtPhoneNo1.Size = New System.Drawing.Size(240, 24)
        Me.TxtPhoneNo1.TabIndex = 35
        Me.TxtPhoneNo1.Enabled = False
        '
        'TxtPhoneNo2
        '
        Me.TxtPhoneNo2.Location = New System.Drawing.Point(510, 157)
        Me.TxtPhoneNo2.Name = "TxtPhoneNo2"
        Me.TxtPhoneNo2.Size = New System.Drawing.Size(240, 24)
        Me.TxtPhoneNo2.TabIndex = 36
        Me.TxtPhoneNo2.Enabled = False
        '
        'Txt_MobNo1
        '
        Me.Txt_MobNo1.Location = New System.Drawing.Point(510, 185)
        Me.Txt_MobNo1.Name = "Txt_MobNo1"
        Me.Txt_MobNo1.Size = New System.Drawing.Size(240, 24)
        Me.Txt_MobNo1.TabIndex = 37
        Me.Txt_MobNo1.Enabled = False
        '
        'Txt_MobNo2
        '
        Me.Txt_MobNo2.Location = New System.Drawing.Point(510, 213)
        Me.Txt_MobNo2.Name = "Txt_MobNo2"
        Me.Txt_MobNo2.Size = New System.Drawing.Size(240, 24)
        Me.Txt_MobNo2.TabIndex = 38
        Me.Txt_MobNo2.Enabled = False
        '
        'TxtEmail1
        '
        Me.TxtEmail1.Location = New System.Drawing.Point(510, 241)
        Me.TxtEmail1.Name = "TxtEmail1"
        Me.TxtEmail1.Size = New System.Drawing.Size(240, 24)
        Me.TxtEmail1.TabIndex = 39
        Me.TxtEmail1.Enabled = False
        '
        'TxtEmail2
        '
        Me.TxtEmail2.Location = New System.Drawing.Point(510, 269)
        Me.TxtEmail2.Name = "TxtEmail2"
        Me.TxtEmail2.Size = New System.Drawing.Size(240, 24)
        Me.TxtEmail2.TabIndex = 40
        Me.TxtEmail2.Enabled = False
        '
        'TxtFax1
        '
        Me.TxtFax1.Location = New System.Drawing.Point(510, 297)
        Me.TxtFax1.Name = "TxtFax1"
        Me.TxtFax1.Size = New System.Drawing.Size(240, 24)
        Me.TxtFax1.TabIndex = 41
        Me.TxtFax1.Enabled = False
        '
        'TxtFax2
        '
        Me.TxtFax2.Location = New System.Drawing.Point(510, 325)
        Me.TxtFax2.Name = "TxtFax2"
        Me.TxtFax2.Size = New System.Drawing.Size(240, 24)
        Me.TxtFax2.TabIndex = 42
        Me.TxtFax2.Enabled = False
        '
        'TxtQualification
        '
        Me.TxtQualification.Location = New System.Drawing.Point(760, 45)
        Me.TxtQualification.Name = "TxtQualification"
        Me.TxtQualification.Size = New System.Drawing.Size(240, 24)
        Me.TxtQualification.TabIndex = 43
        Me.TxtQualification.Enabled = False
        '
        'TxtProfession
        '
        Me.TxtProfession.Location = New System.Drawing.Point(760, 73)
        Me.TxtProfession.Name = "TxtProfession"
        Me.TxtProfession.Size = New System.Drawing.Size(240, 24)
        Me.TxtProfession.TabIndex = 44
        Me.TxtProfession.Enabled = False
        '
        'TxtGroup
        '
        Me.TxtGroup.Location = New System.Drawing.Point(760, 101)
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.Size = New System.Drawing.Size(240, 24)
        Me.TxtGroup.TabIndex = 45
        Me.TxtGroup.Enabled = False
        '
        'TxtPANNo
        '
        Me.TxtPANNo.Location = New System.Drawing.Point(760, 129)
        Me.TxtPANNo.Name = "TxtPANNo"
        Me.TxtPANNo.Size = New System.Drawing.Size(240, 24)
        Me.TxtPANNo.TabIndex = 46
        Me.TxtPANNo.Enabled = False
        '
        'TxtFamily
        '
        Me.TxtFamily.Location = New System.Drawing.Point(760, 157)
        Me.TxtFamily.Name = "TxtFamily"
        Me.TxtFamily.Size = New System.Drawing.Size(240, 24)
        Me.TxtFamily.TabIndex = 47
        Me.TxtFamily.Enabled = False
        '
        'TxtOfficialAddress
        '
        Me.TxtOfficialAddress.Location = New System.Drawing.Point(760, 185)
        Me.TxtOfficialAddress.Name = "TxtOfficialAddress"
        Me.TxtOfficialAddress.Size = New System.Drawing.Size(240, 24)
        Me.TxtOfficialAddress.TabIndex = 48
        Me.TxtOfficialAddress.Enabled = False
        '
        'TxtCPName
        '
        Me.TxtCPName.Location = New System.Drawing.Point(760, 213)
        Me.TxtCPName.Name = "TxtCPName"
        Me.TxtCPName.Size = New System.Drawing.Size(240, 24)
        Me.TxtCPName.TabIndex = 49
        Me.TxtCPName.Enabled = False
        '
        'TxtCPCellNo
        '
        Me.TxtCPCellNo.Location = New System.Drawing.Point(760, 241)
        Me.TxtCPCellNo.Name = "TxtCPCellNo"
        Me.TxtCPCellNo.Size = New System.Drawing.Size(240, 24)
        Me.TxtCPCellNo.TabIndex = 50
        Me.TxtCPCellNo.Enabled = False
        '
        'TxtCPOfficeNo
        '
        Me.TxtCPOfficeNo.Location = New System.Drawing.Point(760, 269)
        Me.TxtCPOfficeNo.Name = "TxtCPOfficeNo"
        Me.TxtCPOfficeNo.Size = New System.Drawing.Size(240, 24)
        Me.TxtCPOfficeNo.TabIndex = 51
        Me.TxtCPOfficeNo.Enabled = False
        '
        'TxtCPEmailID
        '
        Me.TxtCPEmailID.Location = New System.Drawing.Point(760, 297)
        Me.TxtCPEmailID.Name = "TxtCPEmailID"
        Me.TxtCPEmailID.Size = New System.Drawing.Size(240, 24)
        Me.TxtCPEmailID.TabIndex = 52
        Me.TxtCPEmailID.Enabled = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.Location = New System.Drawing.Point(10, 360)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(990, 300)
        Me.DataGridView1.TabIndex = 53
        '
        'OptionForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 670)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TxtCPEmailID)
        Me.Controls.Add(Me.TxtCPOfficeNo)
        Me.Controls.Add(Me.TxtCPCellNo)
        Me.Controls.Add(Me.TxtCPName)
        Me.Controls.Add(Me.TxtOfficialAddress)
        Me.Controls.Add(Me.TxtFamily)
        Me.Controls.Add(Me.TxtPANNo)
        Me.Controls.Add(Me.TxtGroup)
        Me.Controls.Add(Me.TxtProfession)
        Me.Controls.Add(Me.TxtQualification)
        Me.Controls.Add(Me.TxtFax2)
        Me.Controls.Add(Me.TxtFax1)
        Me.Controls.Add(Me.TxtEmail2)
        Me.Controls.Add(Me.TxtEmail1)
        Me.Controls.Add(Me.Txt_MobNo2)
        Me.Controls.Add(Me.Txt_MobNo1)
        Me.Controls.Add(Me.TxtPhoneNo2)
        Me.Controls.Add(Me.TxtPhoneNo1)
        Me.Controls.Add(Me.MS_Pincode)
        Me.Controls.Add(Me.CmbDistrict)
        Me.Controls.Add(Me.TxtAddress3)
        Me.Controls.Add(Me.TxtAddress2)
        Me.Controls.Add(Me.TxtAddress1)
        Me.Controls.Add(Me.MS_Age)
        Me.Controls.Add(Me.CmbSex)
        Me.Controls.Add(Me.MS_DOB)
        Me.Controls.Add(Me.TxtNOK)
        Me.Controls.Add(Me.TxtName)
        Me.Controls.Add(Me.DtpRegDate)
        Me.Controls.Add(Me.CmbCompanyName)
        Me.Controls.Add(Me.CmbDonationCentre)
        Me.Controls.Add(Me.CmbBankName)
        Me.Controls.Add(Me.DTPDraftDate)
        Me.Controls.Add(Me.TxtCheckDraftNo)
        Me.Controls.Add(Me.CmbVia)
        Me.Controls.Add(Me.TxtAmount)
        Me.Controls.Add(Me.TxtRemark)
        Me.Controls.Add(Me.CmbDonatefor)
        Me.Controls.Add(Me.CmbDonationHead)
        Me.Controls.Add(Me.DtpDonationDate)
        Me.Controls.Add(Me.MtxtNewReceiptNo)
        Me.Controls.Add(Me.TxtReciept_NO)
        Me.Controls.Add(Me.TxtIDNO)
        Me.Controls.Add(Me.LblStateCountry)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.BtnEnable)
        Me.Controls.Add(Me.LblTotalDonator)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.TxtRecieptNo2)
        Me.Controls.Add(Me.TxtRecieptNo1)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "OptionForm"
        Me.Text = "Search, Modify and Cancel Donation"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents BtnEnable As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
End Class
