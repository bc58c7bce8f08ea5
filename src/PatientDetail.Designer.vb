<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PatientDetail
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
        Me.TxtMrNo = New System.Windows.Forms.TextBox
        Me.TxtIPANo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtNOK = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtPatientName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtLastUnitVisited = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtLastVisitDate = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtRegistrationDate = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtAddress = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtDischargeStatus = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtSurgeryAmount = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtSurgeryDate = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtRoomNo = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtRoomType = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtEye = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtAdmittedfor = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtAdmissionDate = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtDischargeDate = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TxtSurgery = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.LblLnkSurgeryDetail = New System.Windows.Forms.LinkLabel
        Me.BtnClose = New System.Windows.Forms.Button
        Me.LblMessage = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "MR No.:"
        '
        'TxtMrNo
        '
        Me.TxtMrNo.BackColor = System.Drawing.Color.White
        Me.TxtMrNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMrNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMrNo.Location = New System.Drawing.Point(127, 5)
        Me.TxtMrNo.Name = "TxtMrNo"
        Me.TxtMrNo.ReadOnly = True
        Me.TxtMrNo.Size = New System.Drawing.Size(217, 27)
        Me.TxtMrNo.TabIndex = 1
        Me.TxtMrNo.TabStop = False
        '
        'TxtIPANo
        '
        Me.TxtIPANo.BackColor = System.Drawing.Color.White
        Me.TxtIPANo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIPANo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPANo.Location = New System.Drawing.Point(127, 242)
        Me.TxtIPANo.Name = "TxtIPANo"
        Me.TxtIPANo.ReadOnly = True
        Me.TxtIPANo.Size = New System.Drawing.Size(217, 27)
        Me.TxtIPANo.TabIndex = 3
        Me.TxtIPANo.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1, 244)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "IPA No.:"
        '
        'TxtNOK
        '
        Me.TxtNOK.BackColor = System.Drawing.Color.White
        Me.TxtNOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNOK.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNOK.Location = New System.Drawing.Point(127, 61)
        Me.TxtNOK.Name = "TxtNOK"
        Me.TxtNOK.ReadOnly = True
        Me.TxtNOK.Size = New System.Drawing.Size(217, 27)
        Me.TxtNOK.TabIndex = 7
        Me.TxtNOK.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 19)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Next of Kin:"
        '
        'TxtPatientName
        '
        Me.TxtPatientName.BackColor = System.Drawing.Color.White
        Me.TxtPatientName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPatientName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPatientName.Location = New System.Drawing.Point(127, 33)
        Me.TxtPatientName.Name = "TxtPatientName"
        Me.TxtPatientName.ReadOnly = True
        Me.TxtPatientName.Size = New System.Drawing.Size(217, 27)
        Me.TxtPatientName.TabIndex = 5
        Me.TxtPatientName.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 19)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Patient Name:"
        '
        'TxtLastUnitVisited
        '
        Me.TxtLastUnitVisited.BackColor = System.Drawing.Color.White
        Me.TxtLastUnitVisited.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLastUnitVisited.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLastUnitVisited.Location = New System.Drawing.Point(127, 186)
        Me.TxtLastUnitVisited.Name = "TxtLastUnitVisited"
        Me.TxtLastUnitVisited.ReadOnly = True
        Me.TxtLastUnitVisited.Size = New System.Drawing.Size(217, 27)
        Me.TxtLastUnitVisited.TabIndex = 15
        Me.TxtLastUnitVisited.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 19)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Last Unit Visited:"
        '
        'TxtLastVisitDate
        '
        Me.TxtLastVisitDate.BackColor = System.Drawing.Color.White
        Me.TxtLastVisitDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLastVisitDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLastVisitDate.Location = New System.Drawing.Point(127, 158)
        Me.TxtLastVisitDate.Name = "TxtLastVisitDate"
        Me.TxtLastVisitDate.ReadOnly = True
        Me.TxtLastVisitDate.Size = New System.Drawing.Size(217, 27)
        Me.TxtLastVisitDate.TabIndex = 13
        Me.TxtLastVisitDate.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 19)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Last Visit Date:"
        '
        'TxtRegistrationDate
        '
        Me.TxtRegistrationDate.BackColor = System.Drawing.Color.White
        Me.TxtRegistrationDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRegistrationDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegistrationDate.Location = New System.Drawing.Point(127, 130)
        Me.TxtRegistrationDate.Name = "TxtRegistrationDate"
        Me.TxtRegistrationDate.ReadOnly = True
        Me.TxtRegistrationDate.Size = New System.Drawing.Size(217, 27)
        Me.TxtRegistrationDate.TabIndex = 11
        Me.TxtRegistrationDate.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(1, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 19)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Registration Date:"
        '
        'TxtAddress
        '
        Me.TxtAddress.BackColor = System.Drawing.Color.White
        Me.TxtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAddress.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.Location = New System.Drawing.Point(127, 89)
        Me.TxtAddress.Multiline = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.ReadOnly = True
        Me.TxtAddress.Size = New System.Drawing.Size(217, 40)
        Me.TxtAddress.TabIndex = 9
        Me.TxtAddress.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 19)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Address:"
        '
        'TxtDischargeStatus
        '
        Me.TxtDischargeStatus.BackColor = System.Drawing.Color.White
        Me.TxtDischargeStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDischargeStatus.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDischargeStatus.ForeColor = System.Drawing.Color.Blue
        Me.TxtDischargeStatus.Location = New System.Drawing.Point(127, 465)
        Me.TxtDischargeStatus.Name = "TxtDischargeStatus"
        Me.TxtDischargeStatus.ReadOnly = True
        Me.TxtDischargeStatus.Size = New System.Drawing.Size(216, 27)
        Me.TxtDischargeStatus.TabIndex = 31
        Me.TxtDischargeStatus.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(1, 467)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 19)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Discharge Status:"
        '
        'TxtSurgeryAmount
        '
        Me.TxtSurgeryAmount.BackColor = System.Drawing.Color.White
        Me.TxtSurgeryAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSurgeryAmount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSurgeryAmount.Location = New System.Drawing.Point(127, 437)
        Me.TxtSurgeryAmount.Name = "TxtSurgeryAmount"
        Me.TxtSurgeryAmount.ReadOnly = True
        Me.TxtSurgeryAmount.Size = New System.Drawing.Size(216, 27)
        Me.TxtSurgeryAmount.TabIndex = 29
        Me.TxtSurgeryAmount.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1, 439)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 19)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Surgery Amount:"
        '
        'TxtSurgeryDate
        '
        Me.TxtSurgeryDate.BackColor = System.Drawing.Color.White
        Me.TxtSurgeryDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSurgeryDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSurgeryDate.Location = New System.Drawing.Point(127, 382)
        Me.TxtSurgeryDate.Name = "TxtSurgeryDate"
        Me.TxtSurgeryDate.ReadOnly = True
        Me.TxtSurgeryDate.Size = New System.Drawing.Size(216, 27)
        Me.TxtSurgeryDate.TabIndex = 27
        Me.TxtSurgeryDate.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1, 384)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 19)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Surgery Date:"
        '
        'TxtRoomNo
        '
        Me.TxtRoomNo.BackColor = System.Drawing.Color.White
        Me.TxtRoomNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRoomNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRoomNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtRoomNo.Location = New System.Drawing.Point(127, 354)
        Me.TxtRoomNo.Name = "TxtRoomNo"
        Me.TxtRoomNo.ReadOnly = True
        Me.TxtRoomNo.Size = New System.Drawing.Size(216, 27)
        Me.TxtRoomNo.TabIndex = 25
        Me.TxtRoomNo.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(1, 356)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 19)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Room No.:"
        '
        'TxtRoomType
        '
        Me.TxtRoomType.BackColor = System.Drawing.Color.White
        Me.TxtRoomType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRoomType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRoomType.ForeColor = System.Drawing.Color.Blue
        Me.TxtRoomType.Location = New System.Drawing.Point(127, 326)
        Me.TxtRoomType.Name = "TxtRoomType"
        Me.TxtRoomType.ReadOnly = True
        Me.TxtRoomType.Size = New System.Drawing.Size(217, 27)
        Me.TxtRoomType.TabIndex = 23
        Me.TxtRoomType.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(1, 328)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 19)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Room Type:"
        '
        'TxtEye
        '
        Me.TxtEye.BackColor = System.Drawing.Color.White
        Me.TxtEye.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEye.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEye.Location = New System.Drawing.Point(127, 298)
        Me.TxtEye.Name = "TxtEye"
        Me.TxtEye.ReadOnly = True
        Me.TxtEye.Size = New System.Drawing.Size(217, 27)
        Me.TxtEye.TabIndex = 21
        Me.TxtEye.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(1, 299)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 19)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Eye:"
        '
        'TxtAdmittedfor
        '
        Me.TxtAdmittedfor.BackColor = System.Drawing.Color.White
        Me.TxtAdmittedfor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAdmittedfor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdmittedfor.Location = New System.Drawing.Point(127, 270)
        Me.TxtAdmittedfor.Name = "TxtAdmittedfor"
        Me.TxtAdmittedfor.ReadOnly = True
        Me.TxtAdmittedfor.Size = New System.Drawing.Size(217, 27)
        Me.TxtAdmittedfor.TabIndex = 19
        Me.TxtAdmittedfor.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(1, 272)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 19)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Admitted for:"
        '
        'TxtAdmissionDate
        '
        Me.TxtAdmissionDate.BackColor = System.Drawing.Color.White
        Me.TxtAdmissionDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAdmissionDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdmissionDate.Location = New System.Drawing.Point(127, 214)
        Me.TxtAdmissionDate.Name = "TxtAdmissionDate"
        Me.TxtAdmissionDate.ReadOnly = True
        Me.TxtAdmissionDate.Size = New System.Drawing.Size(217, 27)
        Me.TxtAdmissionDate.TabIndex = 17
        Me.TxtAdmissionDate.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(1, 216)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 19)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Admission Date:"
        '
        'TxtDischargeDate
        '
        Me.TxtDischargeDate.BackColor = System.Drawing.Color.White
        Me.TxtDischargeDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDischargeDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDischargeDate.Location = New System.Drawing.Point(127, 493)
        Me.TxtDischargeDate.Name = "TxtDischargeDate"
        Me.TxtDischargeDate.ReadOnly = True
        Me.TxtDischargeDate.Size = New System.Drawing.Size(216, 27)
        Me.TxtDischargeDate.TabIndex = 33
        Me.TxtDischargeDate.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(1, 495)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 19)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Discharge Date:"
        '
        'TxtSurgery
        '
        Me.TxtSurgery.BackColor = System.Drawing.Color.White
        Me.TxtSurgery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSurgery.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSurgery.Location = New System.Drawing.Point(127, 410)
        Me.TxtSurgery.Name = "TxtSurgery"
        Me.TxtSurgery.ReadOnly = True
        Me.TxtSurgery.Size = New System.Drawing.Size(216, 26)
        Me.TxtSurgery.TabIndex = 36
        Me.TxtSurgery.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(1, 412)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 19)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Surgery:"
        '
        'LblLnkSurgeryDetail
        '
        Me.LblLnkSurgeryDetail.AutoSize = True
        Me.LblLnkSurgeryDetail.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLnkSurgeryDetail.Location = New System.Drawing.Point(123, 525)
        Me.LblLnkSurgeryDetail.Name = "LblLnkSurgeryDetail"
        Me.LblLnkSurgeryDetail.Size = New System.Drawing.Size(100, 19)
        Me.LblLnkSurgeryDetail.TabIndex = 37
        Me.LblLnkSurgeryDetail.TabStop = True
        Me.LblLnkSurgeryDetail.Text = "Surgery Detail"
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.White
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(308, 520)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(36, 30)
        Me.BtnClose.TabIndex = 34
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'LblMessage
        '
        Me.LblMessage.AutoSize = True
        Me.LblMessage.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.Red
        Me.LblMessage.Location = New System.Drawing.Point(127, 189)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(89, 18)
        Me.LblMessage.TabIndex = 38
        Me.LblMessage.Text = "Processing ..."
        '
        'PatientDetail
        '
        Me.AcceptButton = Me.BtnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(348, 551)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.LblLnkSurgeryDetail)
        Me.Controls.Add(Me.TxtSurgery)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.TxtDischargeDate)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TxtDischargeStatus)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtSurgeryAmount)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtSurgeryDate)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtRoomNo)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtRoomType)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtEye)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TxtAdmittedfor)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtAdmissionDate)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxtLastUnitVisited)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtLastVisitDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtRegistrationDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtAddress)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtNOK)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtPatientName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtIPANo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtMrNo)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PatientDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Patient Detail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtMrNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtIPANo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtNOK As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtPatientName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtLastUnitVisited As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtLastVisitDate As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtRegistrationDate As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtDischargeStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtSurgeryAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtSurgeryDate As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtRoomNo As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtRoomType As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtEye As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtAdmittedfor As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtAdmissionDate As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtDischargeDate As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TxtSurgery As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblLnkSurgeryDetail As System.Windows.Forms.LinkLabel
    Friend WithEvents LblMessage As System.Windows.Forms.Label
End Class
