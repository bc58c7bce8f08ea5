<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RefundOrder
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
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Cmb_RefundAuthority = New System.Windows.Forms.ComboBox()
        Me.Btn_ReasonOk = New System.Windows.Forms.Button()
        Me.Cmb_Reason = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TxtPrdComplete = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.OrderCancel = New System.Windows.Forms.Button()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtStatus = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TXTAUTH = New System.Windows.Forms.TextBox()
        Me.TXTR = New System.Windows.Forms.TextBox()
        Me.TXTG = New System.Windows.Forms.TextBox()
        Me.TXTONO = New System.Windows.Forms.TextBox()
        Me.TXTF = New System.Windows.Forms.TextBox()
        Me.TXTDD = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXTOT = New System.Windows.Forms.TextBox()
        Me.TXTOD = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TXTAA = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TXTBA = New System.Windows.Forms.TextBox()
        Me.TXTPA = New System.Windows.Forms.TextBox()
        Me.TXTTA = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TXTFFT = New System.Windows.Forms.TextBox()
        Me.TXTFFA = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TXTGT = New System.Windows.Forms.TextBox()
        Me.TXTFT = New System.Windows.Forms.TextBox()
        Me.TXTGA = New System.Windows.Forms.TextBox()
        Me.TXTFA = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TXTDT = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TXTLNS = New System.Windows.Forms.TextBox()
        Me.TXTLNV = New System.Windows.Forms.TextBox()
        Me.TXTLDV = New System.Windows.Forms.TextBox()
        Me.TXTLDS = New System.Windows.Forms.TextBox()
        Me.TXTLA = New System.Windows.Forms.TextBox()
        Me.TXTLC = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TXTRNS = New System.Windows.Forms.TextBox()
        Me.TXTRNV = New System.Windows.Forms.TextBox()
        Me.TXTRDV = New System.Windows.Forms.TextBox()
        Me.TxtRDS = New System.Windows.Forms.TextBox()
        Me.TXTRA = New System.Windows.Forms.TextBox()
        Me.TXTRC = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TXTINS = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TXTDISCOUNT = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TXTFN = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TXTSEX = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TXTS = New System.Windows.Forms.TextBox()
        Me.TXTT = New System.Windows.Forms.TextBox()
        Me.TXTD = New System.Windows.Forms.TextBox()
        Me.TXTV = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TXTAGE = New System.Windows.Forms.TextBox()
        Me.TXTPN = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Txt_SerNo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXTPT = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Maroon
        Me.Button5.Location = New System.Drawing.Point(583, 14)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(65, 30)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "&Save"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Cmb_RefundAuthority
        '
        Me.Cmb_RefundAuthority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_RefundAuthority.Enabled = False
        Me.Cmb_RefundAuthority.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_RefundAuthority.FormattingEnabled = True
        Me.Cmb_RefundAuthority.Location = New System.Drawing.Point(326, 16)
        Me.Cmb_RefundAuthority.Name = "Cmb_RefundAuthority"
        Me.Cmb_RefundAuthority.Size = New System.Drawing.Size(192, 25)
        Me.Cmb_RefundAuthority.TabIndex = 5
        '
        'Btn_ReasonOk
        '
        Me.Btn_ReasonOk.Enabled = False
        Me.Btn_ReasonOk.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ReasonOk.ForeColor = System.Drawing.Color.Blue
        Me.Btn_ReasonOk.Location = New System.Drawing.Point(66, 14)
        Me.Btn_ReasonOk.Name = "Btn_ReasonOk"
        Me.Btn_ReasonOk.Size = New System.Drawing.Size(65, 30)
        Me.Btn_ReasonOk.TabIndex = 3
        Me.Btn_ReasonOk.Text = "&Save"
        Me.Btn_ReasonOk.UseVisualStyleBackColor = True
        '
        'Cmb_Reason
        '
        Me.Cmb_Reason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Reason.Enabled = False
        Me.Cmb_Reason.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Reason.FormattingEnabled = True
        Me.Cmb_Reason.Location = New System.Drawing.Point(132, 16)
        Me.Cmb_Reason.Name = "Cmb_Reason"
        Me.Cmb_Reason.Size = New System.Drawing.Size(192, 25)
        Me.Cmb_Reason.TabIndex = 4
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(360, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(59, 15)
        Me.Label38.TabIndex = 166
        Me.Label38.Text = "Order No:"
        '
        'TxtPrdComplete
        '
        Me.TxtPrdComplete.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrdComplete.Location = New System.Drawing.Point(645, 6)
        Me.TxtPrdComplete.Name = "TxtPrdComplete"
        Me.TxtPrdComplete.ReadOnly = True
        Me.TxtPrdComplete.Size = New System.Drawing.Size(125, 23)
        Me.TxtPrdComplete.TabIndex = 165
        Me.TxtPrdComplete.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(573, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 15)
        Me.Label12.TabIndex = 164
        Me.Label12.Text = "Prepare"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button4.Enabled = False
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Button4.Location = New System.Drawing.Point(85, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 37)
        Me.Button4.TabIndex = 117
        Me.Button4.Text = "Order"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'OrderCancel
        '
        Me.OrderCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OrderCancel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderCancel.ForeColor = System.Drawing.Color.Blue
        Me.OrderCancel.Location = New System.Drawing.Point(2, 14)
        Me.OrderCancel.Name = "OrderCancel"
        Me.OrderCancel.Size = New System.Drawing.Size(65, 30)
        Me.OrderCancel.TabIndex = 2
        Me.OrderCancel.Text = "&Refund"
        Me.OrderCancel.UseVisualStyleBackColor = True
        '
        'DTP1
        '
        Me.DTP1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(159, 5)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(144, 23)
        Me.DTP1.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(60, 6)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 15)
        Me.Label44.TabIndex = 161
        Me.Label44.Text = "Order Date:"
        '
        'TxtStatus
        '
        Me.TxtStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStatus.Location = New System.Drawing.Point(622, 322)
        Me.TxtStatus.Name = "TxtStatus"
        Me.TxtStatus.ReadOnly = True
        Me.TxtStatus.Size = New System.Drawing.Size(143, 23)
        Me.TxtStatus.TabIndex = 160
        Me.TxtStatus.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(460, 323)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 15)
        Me.Label37.TabIndex = 159
        Me.Label37.Text = "Status"
        '
        'TXTAUTH
        '
        Me.TXTAUTH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTAUTH.Location = New System.Drawing.Point(549, 400)
        Me.TXTAUTH.Name = "TXTAUTH"
        Me.TXTAUTH.ReadOnly = True
        Me.TXTAUTH.Size = New System.Drawing.Size(226, 23)
        Me.TXTAUTH.TabIndex = 158
        Me.TXTAUTH.TabStop = False
        '
        'TXTR
        '
        Me.TXTR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTR.Location = New System.Drawing.Point(270, 400)
        Me.TXTR.Name = "TXTR"
        Me.TXTR.ReadOnly = True
        Me.TXTR.Size = New System.Drawing.Size(184, 23)
        Me.TXTR.TabIndex = 157
        Me.TXTR.TabStop = False
        '
        'TXTG
        '
        Me.TXTG.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTG.Location = New System.Drawing.Point(137, 400)
        Me.TXTG.Name = "TXTG"
        Me.TXTG.ReadOnly = True
        Me.TXTG.Size = New System.Drawing.Size(69, 23)
        Me.TXTG.TabIndex = 156
        Me.TXTG.TabStop = False
        '
        'TXTONO
        '
        Me.TXTONO.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTONO.Location = New System.Drawing.Point(438, 7)
        Me.TXTONO.Name = "TXTONO"
        Me.TXTONO.Size = New System.Drawing.Size(131, 23)
        Me.TXTONO.TabIndex = 1
        '
        'TXTF
        '
        Me.TXTF.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTF.Location = New System.Drawing.Point(195, 323)
        Me.TXTF.Name = "TXTF"
        Me.TXTF.ReadOnly = True
        Me.TXTF.Size = New System.Drawing.Size(131, 23)
        Me.TXTF.TabIndex = 155
        Me.TXTF.TabStop = False
        '
        'TXTDD
        '
        Me.TXTDD.Enabled = False
        Me.TXTDD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTDD.Location = New System.Drawing.Point(195, 301)
        Me.TXTDD.Name = "TXTDD"
        Me.TXTDD.Size = New System.Drawing.Size(131, 23)
        Me.TXTDD.TabIndex = 154
        Me.TXTDD.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(459, 281)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 150
        Me.Label2.Text = "Order Time:"
        '
        'TXTOT
        '
        Me.TXTOT.Enabled = False
        Me.TXTOT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTOT.Location = New System.Drawing.Point(621, 282)
        Me.TXTOT.Name = "TXTOT"
        Me.TXTOT.Size = New System.Drawing.Size(144, 23)
        Me.TXTOT.TabIndex = 149
        Me.TXTOT.TabStop = False
        '
        'TXTOD
        '
        Me.TXTOD.Enabled = False
        Me.TXTOD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTOD.Location = New System.Drawing.Point(195, 281)
        Me.TXTOD.Name = "TXTOD"
        Me.TXTOD.Size = New System.Drawing.Size(131, 23)
        Me.TXTOD.TabIndex = 148
        Me.TXTOD.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(72, 282)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 147
        Me.Label3.Text = "Order Date:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(453, 403)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(92, 15)
        Me.Label28.TabIndex = 145
        Me.Label28.Text = "Authonticate By"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.TXTAA)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.TXTBA)
        Me.Panel5.Controls.Add(Me.TXTPA)
        Me.Panel5.Controls.Add(Me.TXTTA)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(63, 424)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(712, 30)
        Me.Panel5.TabIndex = 144
        '
        'TXTAA
        '
        Me.TXTAA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTAA.Location = New System.Drawing.Point(609, 2)
        Me.TXTAA.Name = "TXTAA"
        Me.TXTAA.ReadOnly = True
        Me.TXTAA.Size = New System.Drawing.Size(98, 23)
        Me.TXTAA.TabIndex = 32
        Me.TXTAA.TabStop = False
        Me.TXTAA.Text = "0"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(525, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(73, 15)
        Me.Label31.TabIndex = 31
        Me.Label31.Text = "Net Amount"
        '
        'TXTBA
        '
        Me.TXTBA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTBA.Location = New System.Drawing.Point(420, 2)
        Me.TXTBA.Name = "TXTBA"
        Me.TXTBA.ReadOnly = True
        Me.TXTBA.Size = New System.Drawing.Size(96, 23)
        Me.TXTBA.TabIndex = 30
        Me.TXTBA.TabStop = False
        Me.TXTBA.Text = "0"
        '
        'TXTPA
        '
        Me.TXTPA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTPA.Location = New System.Drawing.Point(275, 1)
        Me.TXTPA.Name = "TXTPA"
        Me.TXTPA.ReadOnly = True
        Me.TXTPA.Size = New System.Drawing.Size(98, 23)
        Me.TXTPA.TabIndex = 29
        Me.TXTPA.TabStop = False
        Me.TXTPA.Text = "0"
        '
        'TXTTA
        '
        Me.TXTTA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTTA.Location = New System.Drawing.Point(77, 2)
        Me.TXTTA.Name = "TXTTA"
        Me.TXTTA.ReadOnly = True
        Me.TXTTA.Size = New System.Drawing.Size(107, 23)
        Me.TXTTA.TabIndex = 23
        Me.TXTTA.TabStop = False
        Me.TXTTA.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(-4, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 15)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Total Amount"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(370, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 15)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "Balance"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(182, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(94, 15)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Prepaid Amount"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Button4)
        Me.Panel4.Controls.Add(Me.Btn_Save)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(674, 331)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(165, 50)
        Me.Panel4.TabIndex = 131
        Me.Panel4.Visible = False
        '
        'Btn_Save
        '
        Me.Btn_Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Save.Enabled = False
        Me.Btn_Save.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.ForeColor = System.Drawing.Color.Green
        Me.Btn_Save.Location = New System.Drawing.Point(1, 3)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(83, 36)
        Me.Btn_Save.TabIndex = 1
        Me.Btn_Save.Text = "Save"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.No
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.Location = New System.Drawing.Point(647, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 30)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "&Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(152, 577)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(71, 38)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(89, 403)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 15)
        Me.Label23.TabIndex = 143
        Me.Label23.Text = "Grade"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(217, 404)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 15)
        Me.Label24.TabIndex = 142
        Me.Label24.Text = "Remark"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.TXTFFT)
        Me.Panel3.Controls.Add(Me.TXTFFA)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(465, 347)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(310, 52)
        Me.Panel3.TabIndex = 141
        '
        'TXTFFT
        '
        Me.TXTFFT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTFFT.Location = New System.Drawing.Point(82, 1)
        Me.TXTFFT.Name = "TXTFFT"
        Me.TXTFFT.ReadOnly = True
        Me.TXTFFT.Size = New System.Drawing.Size(223, 23)
        Me.TXTFFT.TabIndex = 82
        Me.TXTFFT.TabStop = False
        '
        'TXTFFA
        '
        Me.TXTFFA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTFFA.Location = New System.Drawing.Point(83, 24)
        Me.TXTFFA.Name = "TXTFFA"
        Me.TXTFFA.ReadOnly = True
        Me.TXTFFA.Size = New System.Drawing.Size(143, 23)
        Me.TXTFFA.TabIndex = 28
        Me.TXTFFA.TabStop = False
        Me.TXTFFA.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(3, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 15)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Amount"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(2, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 15)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Fitted Type"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.TXTGT)
        Me.Panel2.Controls.Add(Me.TXTFT)
        Me.Panel2.Controls.Add(Me.TXTGA)
        Me.Panel2.Controls.Add(Me.TXTFA)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(64, 347)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(404, 52)
        Me.Panel2.TabIndex = 140
        '
        'TXTGT
        '
        Me.TXTGT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTGT.Location = New System.Drawing.Point(73, 1)
        Me.TXTGT.Name = "TXTGT"
        Me.TXTGT.ReadOnly = True
        Me.TXTGT.Size = New System.Drawing.Size(195, 23)
        Me.TXTGT.TabIndex = 83
        Me.TXTGT.TabStop = False
        '
        'TXTFT
        '
        Me.TXTFT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTFT.Location = New System.Drawing.Point(73, 24)
        Me.TXTFT.Name = "TXTFT"
        Me.TXTFT.ReadOnly = True
        Me.TXTFT.Size = New System.Drawing.Size(195, 23)
        Me.TXTFT.TabIndex = 82
        Me.TXTFT.TabStop = False
        '
        'TXTGA
        '
        Me.TXTGA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTGA.Location = New System.Drawing.Point(314, 1)
        Me.TXTGA.Name = "TXTGA"
        Me.TXTGA.ReadOnly = True
        Me.TXTGA.Size = New System.Drawing.Size(85, 23)
        Me.TXTGA.TabIndex = 28
        Me.TXTGA.TabStop = False
        Me.TXTGA.Text = "0"
        '
        'TXTFA
        '
        Me.TXTFA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTFA.Location = New System.Drawing.Point(314, 24)
        Me.TXTFA.Name = "TXTFA"
        Me.TXTFA.ReadOnly = True
        Me.TXTFA.Size = New System.Drawing.Size(85, 23)
        Me.TXTFA.TabIndex = 27
        Me.TXTFA.TabStop = False
        Me.TXTFA.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(266, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 15)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "Amount"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(266, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 15)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Amount"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(-1, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 15)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Glass Type"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(-2, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 15)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Frame Type"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(72, 323)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 15)
        Me.Label14.TabIndex = 139
        Me.Label14.Text = "Fitted"
        '
        'TXTDT
        '
        Me.TXTDT.Enabled = False
        Me.TXTDT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTDT.Location = New System.Drawing.Point(621, 302)
        Me.TXTDT.Name = "TXTDT"
        Me.TXTDT.Size = New System.Drawing.Size(144, 23)
        Me.TXTDT.TabIndex = 138
        Me.TXTDT.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(73, 302)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 15)
        Me.Label16.TabIndex = 137
        Me.Label16.Text = "Delivery Date"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(459, 302)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 15)
        Me.Label15.TabIndex = 136
        Me.Label15.Text = "Delivery Time"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.TXTINS)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TextBox11)
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.Panel1.Controls.Add(Me.TXTDISCOUNT)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(63, 162)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 116)
        Me.Panel1.TabIndex = 134
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TXTLNS)
        Me.GroupBox4.Controls.Add(Me.TXTLNV)
        Me.GroupBox4.Controls.Add(Me.TXTLDV)
        Me.GroupBox4.Controls.Add(Me.TXTLDS)
        Me.GroupBox4.Controls.Add(Me.TXTLA)
        Me.GroupBox4.Controls.Add(Me.TXTLC)
        Me.GroupBox4.Controls.Add(Me.TextBox23)
        Me.GroupBox4.Controls.Add(Me.TextBox27)
        Me.GroupBox4.Controls.Add(Me.TextBox28)
        Me.GroupBox4.Controls.Add(Me.TextBox29)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(389, -2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(317, 90)
        Me.GroupBox4.TabIndex = 114
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Left Eye"
        '
        'TXTLNS
        '
        Me.TXTLNS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLNS.Location = New System.Drawing.Point(1, 57)
        Me.TXTLNS.Multiline = True
        Me.TXTLNS.Name = "TXTLNS"
        Me.TXTLNS.ReadOnly = True
        Me.TXTLNS.Size = New System.Drawing.Size(77, 30)
        Me.TXTLNS.TabIndex = 20
        Me.TXTLNS.TabStop = False
        '
        'TXTLNV
        '
        Me.TXTLNV.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLNV.Location = New System.Drawing.Point(236, 57)
        Me.TXTLNV.Multiline = True
        Me.TXTLNV.Name = "TXTLNV"
        Me.TXTLNV.ReadOnly = True
        Me.TXTLNV.Size = New System.Drawing.Size(77, 30)
        Me.TXTLNV.TabIndex = 19
        Me.TXTLNV.TabStop = False
        '
        'TXTLDV
        '
        Me.TXTLDV.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLDV.Location = New System.Drawing.Point(236, 28)
        Me.TXTLDV.Multiline = True
        Me.TXTLDV.Name = "TXTLDV"
        Me.TXTLDV.ReadOnly = True
        Me.TXTLDV.Size = New System.Drawing.Size(77, 29)
        Me.TXTLDV.TabIndex = 18
        Me.TXTLDV.TabStop = False
        '
        'TXTLDS
        '
        Me.TXTLDS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLDS.Location = New System.Drawing.Point(1, 28)
        Me.TXTLDS.Multiline = True
        Me.TXTLDS.Name = "TXTLDS"
        Me.TXTLDS.ReadOnly = True
        Me.TXTLDS.Size = New System.Drawing.Size(77, 29)
        Me.TXTLDS.TabIndex = 17
        Me.TXTLDS.TabStop = False
        '
        'TXTLA
        '
        Me.TXTLA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLA.Location = New System.Drawing.Point(162, 28)
        Me.TXTLA.Multiline = True
        Me.TXTLA.Name = "TXTLA"
        Me.TXTLA.ReadOnly = True
        Me.TXTLA.Size = New System.Drawing.Size(68, 29)
        Me.TXTLA.TabIndex = 16
        Me.TXTLA.TabStop = False
        '
        'TXTLC
        '
        Me.TXTLC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLC.Location = New System.Drawing.Point(82, 28)
        Me.TXTLC.Multiline = True
        Me.TXTLC.Name = "TXTLC"
        Me.TXTLC.ReadOnly = True
        Me.TXTLC.Size = New System.Drawing.Size(74, 29)
        Me.TXTLC.TabIndex = 15
        Me.TXTLC.TabStop = False
        '
        'TextBox23
        '
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.Location = New System.Drawing.Point(248, 13)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(53, 16)
        Me.TextBox23.TabIndex = 14
        Me.TextBox23.TabStop = False
        Me.TextBox23.Text = "Vision"
        '
        'TextBox27
        '
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(168, 13)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(53, 16)
        Me.TextBox27.TabIndex = 13
        Me.TextBox27.TabStop = False
        Me.TextBox27.Text = "Axis"
        '
        'TextBox28
        '
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.Location = New System.Drawing.Point(93, 13)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(53, 16)
        Me.TextBox28.TabIndex = 12
        Me.TextBox28.TabStop = False
        Me.TextBox28.Text = "CYL"
        '
        'TextBox29
        '
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.Location = New System.Drawing.Point(6, 13)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(53, 16)
        Me.TextBox29.TabIndex = 11
        Me.TextBox29.TabStop = False
        Me.TextBox29.Text = "SPH"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TXTRNS)
        Me.GroupBox2.Controls.Add(Me.TXTRNV)
        Me.GroupBox2.Controls.Add(Me.TXTRDV)
        Me.GroupBox2.Controls.Add(Me.TxtRDS)
        Me.GroupBox2.Controls.Add(Me.TXTRA)
        Me.GroupBox2.Controls.Add(Me.TXTRC)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(72, -2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(317, 90)
        Me.GroupBox2.TabIndex = 113
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Right Eye"
        '
        'TXTRNS
        '
        Me.TXTRNS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRNS.Location = New System.Drawing.Point(2, 57)
        Me.TXTRNS.Multiline = True
        Me.TXTRNS.Name = "TXTRNS"
        Me.TXTRNS.ReadOnly = True
        Me.TXTRNS.Size = New System.Drawing.Size(77, 30)
        Me.TXTRNS.TabIndex = 20
        Me.TXTRNS.TabStop = False
        '
        'TXTRNV
        '
        Me.TXTRNV.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRNV.Location = New System.Drawing.Point(237, 57)
        Me.TXTRNV.Multiline = True
        Me.TXTRNV.Name = "TXTRNV"
        Me.TXTRNV.ReadOnly = True
        Me.TXTRNV.Size = New System.Drawing.Size(77, 30)
        Me.TXTRNV.TabIndex = 19
        Me.TXTRNV.TabStop = False
        '
        'TXTRDV
        '
        Me.TXTRDV.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRDV.Location = New System.Drawing.Point(237, 28)
        Me.TXTRDV.Multiline = True
        Me.TXTRDV.Name = "TXTRDV"
        Me.TXTRDV.ReadOnly = True
        Me.TXTRDV.Size = New System.Drawing.Size(77, 29)
        Me.TXTRDV.TabIndex = 18
        Me.TXTRDV.TabStop = False
        '
        'TxtRDS
        '
        Me.TxtRDS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRDS.Location = New System.Drawing.Point(2, 28)
        Me.TxtRDS.Multiline = True
        Me.TxtRDS.Name = "TxtRDS"
        Me.TxtRDS.ReadOnly = True
        Me.TxtRDS.Size = New System.Drawing.Size(77, 29)
        Me.TxtRDS.TabIndex = 17
        Me.TxtRDS.TabStop = False
        '
        'TXTRA
        '
        Me.TXTRA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRA.Location = New System.Drawing.Point(163, 28)
        Me.TXTRA.Multiline = True
        Me.TXTRA.Name = "TXTRA"
        Me.TXTRA.ReadOnly = True
        Me.TXTRA.Size = New System.Drawing.Size(68, 29)
        Me.TXTRA.TabIndex = 16
        Me.TXTRA.TabStop = False
        '
        'TXTRC
        '
        Me.TXTRC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRC.Location = New System.Drawing.Point(83, 28)
        Me.TXTRC.Multiline = True
        Me.TXTRC.Name = "TXTRC"
        Me.TXTRC.ReadOnly = True
        Me.TXTRC.Size = New System.Drawing.Size(74, 29)
        Me.TXTRC.TabIndex = 15
        Me.TXTRC.TabStop = False
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(248, 13)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(53, 16)
        Me.TextBox9.TabIndex = 14
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "Vision"
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(168, 13)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(53, 16)
        Me.TextBox8.TabIndex = 13
        Me.TextBox8.TabStop = False
        Me.TextBox8.Text = "Axis"
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(93, 13)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(53, 16)
        Me.TextBox7.TabIndex = 12
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "CYL"
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(6, 13)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(53, 16)
        Me.TextBox6.TabIndex = 11
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "SPH"
        '
        'TXTINS
        '
        Me.TXTINS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTINS.ForeColor = System.Drawing.Color.Blue
        Me.TXTINS.Location = New System.Drawing.Point(74, 88)
        Me.TXTINS.Name = "TXTINS"
        Me.TXTINS.ReadOnly = True
        Me.TXTINS.Size = New System.Drawing.Size(312, 23)
        Me.TXTINS.TabIndex = 19
        Me.TXTINS.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 15)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Instruction"
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(1, 58)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(69, 30)
        Me.TextBox11.TabIndex = 16
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "Near"
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(1, 31)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(69, 24)
        Me.TextBox10.TabIndex = 15
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "Distance"
        '
        'TXTDISCOUNT
        '
        Me.TXTDISCOUNT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTDISCOUNT.Location = New System.Drawing.Point(553, 88)
        Me.TXTDISCOUNT.Name = "TXTDISCOUNT"
        Me.TXTDISCOUNT.ReadOnly = True
        Me.TXTDISCOUNT.Size = New System.Drawing.Size(149, 23)
        Me.TXTDISCOUNT.TabIndex = 115
        Me.TXTDISCOUNT.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(490, 96)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(54, 15)
        Me.Label40.TabIndex = 116
        Me.Label40.Text = "Discount"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TXTFN)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.TXTSEX)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.TXTAGE)
        Me.GroupBox1.Controls.Add(Me.TXTPN)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(62, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(713, 116)
        Me.GroupBox1.TabIndex = 132
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Persoanl Detail"
        '
        'TXTFN
        '
        Me.TXTFN.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTFN.ForeColor = System.Drawing.Color.Red
        Me.TXTFN.Location = New System.Drawing.Point(153, 36)
        Me.TXTFN.Name = "TXTFN"
        Me.TXTFN.ReadOnly = True
        Me.TXTFN.Size = New System.Drawing.Size(235, 23)
        Me.TXTFN.TabIndex = 14
        Me.TXTFN.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(8, 37)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 15)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "F/H  Name"
        '
        'TXTSEX
        '
        Me.TXTSEX.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTSEX.Location = New System.Drawing.Point(487, 38)
        Me.TXTSEX.Name = "TXTSEX"
        Me.TXTSEX.ReadOnly = True
        Me.TXTSEX.Size = New System.Drawing.Size(57, 23)
        Me.TXTSEX.TabIndex = 12
        Me.TXTSEX.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TXTS)
        Me.GroupBox3.Controls.Add(Me.TXTT)
        Me.GroupBox3.Controls.Add(Me.TXTD)
        Me.GroupBox3.Controls.Add(Me.TXTV)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(15, 54)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(687, 60)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Address"
        '
        'TXTS
        '
        Me.TXTS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTS.Location = New System.Drawing.Point(472, 33)
        Me.TXTS.Name = "TXTS"
        Me.TXTS.ReadOnly = True
        Me.TXTS.Size = New System.Drawing.Size(209, 23)
        Me.TXTS.TabIndex = 17
        Me.TXTS.TabStop = False
        '
        'TXTT
        '
        Me.TXTT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTT.Location = New System.Drawing.Point(472, 10)
        Me.TXTT.Name = "TXTT"
        Me.TXTT.ReadOnly = True
        Me.TXTT.Size = New System.Drawing.Size(209, 23)
        Me.TXTT.TabIndex = 16
        Me.TXTT.TabStop = False
        '
        'TXTD
        '
        Me.TXTD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTD.Location = New System.Drawing.Point(138, 33)
        Me.TXTD.Name = "TXTD"
        Me.TXTD.ReadOnly = True
        Me.TXTD.Size = New System.Drawing.Size(235, 23)
        Me.TXTD.TabIndex = 15
        Me.TXTD.TabStop = False
        '
        'TXTV
        '
        Me.TXTV.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTV.Location = New System.Drawing.Point(138, 10)
        Me.TXTV.Name = "TXTV"
        Me.TXTV.ReadOnly = True
        Me.TXTV.Size = New System.Drawing.Size(235, 23)
        Me.TXTV.TabIndex = 11
        Me.TXTV.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 15)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Villege+Post"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 15)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "District"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(401, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 15)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "TALUK"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(401, 38)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 15)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "State"
        '
        'TXTAGE
        '
        Me.TXTAGE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTAGE.Location = New System.Drawing.Point(487, 15)
        Me.TXTAGE.Name = "TXTAGE"
        Me.TXTAGE.ReadOnly = True
        Me.TXTAGE.Size = New System.Drawing.Size(57, 23)
        Me.TXTAGE.TabIndex = 10
        Me.TXTAGE.TabStop = False
        '
        'TXTPN
        '
        Me.TXTPN.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTPN.ForeColor = System.Drawing.Color.Red
        Me.TXTPN.Location = New System.Drawing.Point(153, 13)
        Me.TXTPN.Name = "TXTPN"
        Me.TXTPN.ReadOnly = True
        Me.TXTPN.Size = New System.Drawing.Size(235, 23)
        Me.TXTPN.TabIndex = 8
        Me.TXTPN.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(416, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(28, 15)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Age"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(416, 39)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(24, 15)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "Sex"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(79, 15)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Patient Name"
        '
        'Txt_SerNo
        '
        Me.Txt_SerNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_SerNo.Enabled = False
        Me.Txt_SerNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SerNo.Location = New System.Drawing.Point(278, 30)
        Me.Txt_SerNo.Name = "Txt_SerNo"
        Me.Txt_SerNo.ReadOnly = True
        Me.Txt_SerNo.Size = New System.Drawing.Size(80, 23)
        Me.Txt_SerNo.TabIndex = 175
        Me.Txt_SerNo.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(227, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "SerNo"
        '
        'TXTPT
        '
        Me.TXTPT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTPT.Location = New System.Drawing.Point(645, 29)
        Me.TXTPT.Name = "TXTPT"
        Me.TXTPT.ReadOnly = True
        Me.TXTPT.Size = New System.Drawing.Size(124, 23)
        Me.TXTPT.TabIndex = 173
        Me.TXTPT.TabStop = False
        '
        'TextBox16
        '
        Me.TextBox16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(438, 30)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(131, 23)
        Me.TextBox16.TabIndex = 172
        Me.TextBox16.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(360, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 15)
        Me.Label5.TabIndex = 170
        Me.Label5.Text = "Optical Shop"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(574, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 15)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = "Patient Type"
        '
        'TextBox15
        '
        Me.TextBox15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox15.Enabled = False
        Me.TextBox15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(113, 29)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(114, 23)
        Me.TextBox15.TabIndex = 171
        Me.TextBox15.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(61, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 15)
        Me.Label8.TabIndex = 168
        Me.Label8.Text = "RegNo"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.OrderCancel)
        Me.GroupBox5.Controls.Add(Me.Cmb_RefundAuthority)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.Cmb_Reason)
        Me.GroupBox5.Controls.Add(Me.Btn_ReasonOk)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(60, 454)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(713, 47)
        Me.GroupBox5.TabIndex = 176
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Refund                             Reason                                                  Authonticate By                                      Cancel"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(519, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "&Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RefundOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(851, 505)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Txt_SerNo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TXTPT)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.TxtPrdComplete)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DTP1)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TxtStatus)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TXTAUTH)
        Me.Controls.Add(Me.TXTR)
        Me.Controls.Add(Me.TXTG)
        Me.Controls.Add(Me.TXTONO)
        Me.Controls.Add(Me.TXTF)
        Me.Controls.Add(Me.TXTDD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TXTOT)
        Me.Controls.Add(Me.TXTOD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TXTDT)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "RefundOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REFUND / CANCEL ORDER"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_ReasonOk As System.Windows.Forms.Button
    Friend WithEvents Cmb_Reason As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtPrdComplete As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents OrderCancel As System.Windows.Forms.Button
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TxtStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TXTAUTH As System.Windows.Forms.TextBox
    Friend WithEvents TXTR As System.Windows.Forms.TextBox
    Friend WithEvents TXTG As System.Windows.Forms.TextBox
    Friend WithEvents TXTONO As System.Windows.Forms.TextBox
    Friend WithEvents TXTF As System.Windows.Forms.TextBox
    Friend WithEvents TXTDD As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXTOT As System.Windows.Forms.TextBox
    Friend WithEvents TXTOD As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TXTAA As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TXTBA As System.Windows.Forms.TextBox
    Friend WithEvents TXTPA As System.Windows.Forms.TextBox
    Friend WithEvents TXTTA As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TXTFFT As System.Windows.Forms.TextBox
    Friend WithEvents TXTFFA As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TXTGT As System.Windows.Forms.TextBox
    Friend WithEvents TXTFT As System.Windows.Forms.TextBox
    Friend WithEvents TXTGA As System.Windows.Forms.TextBox
    Friend WithEvents TXTFA As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TXTDT As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TXTLNS As System.Windows.Forms.TextBox
    Friend WithEvents TXTLNV As System.Windows.Forms.TextBox
    Friend WithEvents TXTLDV As System.Windows.Forms.TextBox
    Friend WithEvents TXTLDS As System.Windows.Forms.TextBox
    Friend WithEvents TXTLA As System.Windows.Forms.TextBox
    Friend WithEvents TXTLC As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TXTRNS As System.Windows.Forms.TextBox
    Friend WithEvents TXTRNV As System.Windows.Forms.TextBox
    Friend WithEvents TXTRDV As System.Windows.Forms.TextBox
    Friend WithEvents TxtRDS As System.Windows.Forms.TextBox
    Friend WithEvents TXTRA As System.Windows.Forms.TextBox
    Friend WithEvents TXTRC As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TXTINS As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDISCOUNT As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TXTFN As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TXTSEX As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TXTS As System.Windows.Forms.TextBox
    Friend WithEvents TXTT As System.Windows.Forms.TextBox
    Friend WithEvents TXTD As System.Windows.Forms.TextBox
    Friend WithEvents TXTV As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TXTAGE As System.Windows.Forms.TextBox
    Friend WithEvents TXTPN As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Cmb_RefundAuthority As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_SerNo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXTPT As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
