<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Delevary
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Delevary))
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.TXTLNS = New System.Windows.Forms.TextBox
        Me.TXTLNV = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.TXTLDV = New System.Windows.Forms.TextBox
        Me.TXTLDS = New System.Windows.Forms.TextBox
        Me.TXTLA = New System.Windows.Forms.TextBox
        Me.TXTLC = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TXTRNS = New System.Windows.Forms.TextBox
        Me.TXTRNV = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TXTRDV = New System.Windows.Forms.TextBox
        Me.TxtRDS = New System.Windows.Forms.TextBox
        Me.TXTRA = New System.Windows.Forms.TextBox
        Me.TXTRC = New System.Windows.Forms.TextBox
        Me.TXTINS = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TXTDISCOUNT = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TXTONO = New System.Windows.Forms.TextBox
        Me.TxtRegNo = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtCellNo = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.TXTFN = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TXTSEX = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TXTS = New System.Windows.Forms.TextBox
        Me.TXTT = New System.Windows.Forms.TextBox
        Me.TXTD = New System.Windows.Forms.TextBox
        Me.TXTV = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TXTAGE = New System.Windows.Forms.TextBox
        Me.TxtPatientName = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TxtOpticalShop = New System.Windows.Forms.TextBox
        Me.TXTPT = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TXTDT = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TXTFA = New System.Windows.Forms.TextBox
        Me.TXTGA = New System.Windows.Forms.TextBox
        Me.TXTFT = New System.Windows.Forms.TextBox
        Me.TXTGT = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TxtFittedAmount = New System.Windows.Forms.TextBox
        Me.TxtFittedType = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TXTTA = New System.Windows.Forms.TextBox
        Me.TXTPA = New System.Windows.Forms.TextBox
        Me.TXTBA = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TXTAA = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TxtTax = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TXTOD = New System.Windows.Forms.TextBox
        Me.TXTOT = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TXTDD = New System.Windows.Forms.TextBox
        Me.TxtFitted = New System.Windows.Forms.TextBox
        Me.TXTG = New System.Windows.Forms.TextBox
        Me.TXTR = New System.Windows.Forms.TextBox
        Me.TXTAUTH = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.TxtStatus = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.BtnGlassPrescription = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtPrdComplete = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Txt_SerNo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Txt_IPANo = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Timers.Timer
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 19)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Optical Shop  :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(307, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 19)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "Patient Type:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.TXTINS)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TXTDISCOUNT)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Location = New System.Drawing.Point(44, 232)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 132)
        Me.Panel1.TabIndex = 82
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(-2, 36)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(73, 19)
        Me.Label47.TabIndex = 174
        Me.Label47.Text = "Distance:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(-1, 76)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(72, 19)
        Me.Label46.TabIndex = 173
        Me.Label46.Text = "Near      :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.TXTLNS)
        Me.GroupBox4.Controls.Add(Me.TXTLNV)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.TXTLDV)
        Me.GroupBox4.Controls.Add(Me.TXTLDS)
        Me.GroupBox4.Controls.Add(Me.TXTLA)
        Me.GroupBox4.Controls.Add(Me.TXTLC)
        Me.GroupBox4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(389, -2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(317, 105)
        Me.GroupBox4.TabIndex = 114
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Left Eye"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 15)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(39, 19)
        Me.Label36.TabIndex = 165
        Me.Label36.Text = "SPH"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(173, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 19)
        Me.Label29.TabIndex = 167
        Me.Label29.Text = "AXIS"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(243, 15)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 19)
        Me.Label39.TabIndex = 168
        Me.Label39.Text = "VISION"
        '
        'TXTLNS
        '
        Me.TXTLNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLNS.Location = New System.Drawing.Point(2, 67)
        Me.TXTLNS.Multiline = True
        Me.TXTLNS.Name = "TXTLNS"
        Me.TXTLNS.ReadOnly = True
        Me.TXTLNS.Size = New System.Drawing.Size(77, 32)
        Me.TXTLNS.TabIndex = 20
        Me.TXTLNS.TabStop = False
        '
        'TXTLNV
        '
        Me.TXTLNV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLNV.Location = New System.Drawing.Point(237, 67)
        Me.TXTLNV.Multiline = True
        Me.TXTLNV.Name = "TXTLNV"
        Me.TXTLNV.ReadOnly = True
        Me.TXTLNV.Size = New System.Drawing.Size(77, 32)
        Me.TXTLNV.TabIndex = 19
        Me.TXTLNV.TabStop = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(91, 15)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 19)
        Me.Label45.TabIndex = 170
        Me.Label45.Text = "CYL"
        '
        'TXTLDV
        '
        Me.TXTLDV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLDV.Location = New System.Drawing.Point(237, 37)
        Me.TXTLDV.Multiline = True
        Me.TXTLDV.Name = "TXTLDV"
        Me.TXTLDV.ReadOnly = True
        Me.TXTLDV.Size = New System.Drawing.Size(77, 29)
        Me.TXTLDV.TabIndex = 18
        Me.TXTLDV.TabStop = False
        '
        'TXTLDS
        '
        Me.TXTLDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLDS.Location = New System.Drawing.Point(2, 37)
        Me.TXTLDS.Multiline = True
        Me.TXTLDS.Name = "TXTLDS"
        Me.TXTLDS.ReadOnly = True
        Me.TXTLDS.Size = New System.Drawing.Size(77, 29)
        Me.TXTLDS.TabIndex = 17
        Me.TXTLDS.TabStop = False
        '
        'TXTLA
        '
        Me.TXTLA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLA.Location = New System.Drawing.Point(157, 37)
        Me.TXTLA.Multiline = True
        Me.TXTLA.Name = "TXTLA"
        Me.TXTLA.ReadOnly = True
        Me.TXTLA.Size = New System.Drawing.Size(78, 29)
        Me.TXTLA.TabIndex = 16
        Me.TXTLA.TabStop = False
        '
        'TXTLC
        '
        Me.TXTLC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTLC.Location = New System.Drawing.Point(82, 37)
        Me.TXTLC.Multiline = True
        Me.TXTLC.Name = "TXTLC"
        Me.TXTLC.ReadOnly = True
        Me.TXTLC.Size = New System.Drawing.Size(74, 29)
        Me.TXTLC.TabIndex = 15
        Me.TXTLC.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TXTRNS)
        Me.GroupBox2.Controls.Add(Me.TXTRNV)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.TXTRDV)
        Me.GroupBox2.Controls.Add(Me.TxtRDS)
        Me.GroupBox2.Controls.Add(Me.TXTRA)
        Me.GroupBox2.Controls.Add(Me.TXTRC)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(72, -2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(317, 105)
        Me.GroupBox2.TabIndex = 113
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Right Eye"
        '
        'TXTRNS
        '
        Me.TXTRNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRNS.Location = New System.Drawing.Point(2, 65)
        Me.TXTRNS.Multiline = True
        Me.TXTRNS.Name = "TXTRNS"
        Me.TXTRNS.ReadOnly = True
        Me.TXTRNS.Size = New System.Drawing.Size(77, 32)
        Me.TXTRNS.TabIndex = 20
        Me.TXTRNS.TabStop = False
        '
        'TXTRNV
        '
        Me.TXTRNV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRNV.Location = New System.Drawing.Point(237, 67)
        Me.TXTRNV.Multiline = True
        Me.TXTRNV.Name = "TXTRNV"
        Me.TXTRNV.ReadOnly = True
        Me.TXTRNV.Size = New System.Drawing.Size(77, 32)
        Me.TXTRNV.TabIndex = 19
        Me.TXTRNV.TabStop = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(17, 15)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(39, 19)
        Me.Label48.TabIndex = 169
        Me.Label48.Text = "SPH"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(170, 15)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(46, 19)
        Me.Label43.TabIndex = 171
        Me.Label43.Text = "AXIS"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(92, 15)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 19)
        Me.Label41.TabIndex = 166
        Me.Label41.Text = "CYL"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(244, 15)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 19)
        Me.Label42.TabIndex = 172
        Me.Label42.Text = "VISION"
        '
        'TXTRDV
        '
        Me.TXTRDV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRDV.Location = New System.Drawing.Point(237, 37)
        Me.TXTRDV.Multiline = True
        Me.TXTRDV.Name = "TXTRDV"
        Me.TXTRDV.ReadOnly = True
        Me.TXTRDV.Size = New System.Drawing.Size(77, 29)
        Me.TXTRDV.TabIndex = 18
        Me.TXTRDV.TabStop = False
        '
        'TxtRDS
        '
        Me.TxtRDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRDS.Location = New System.Drawing.Point(2, 37)
        Me.TxtRDS.Multiline = True
        Me.TxtRDS.Name = "TxtRDS"
        Me.TxtRDS.ReadOnly = True
        Me.TxtRDS.Size = New System.Drawing.Size(77, 29)
        Me.TxtRDS.TabIndex = 17
        Me.TxtRDS.TabStop = False
        '
        'TXTRA
        '
        Me.TXTRA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRA.Location = New System.Drawing.Point(160, 37)
        Me.TXTRA.Multiline = True
        Me.TXTRA.Name = "TXTRA"
        Me.TXTRA.ReadOnly = True
        Me.TXTRA.Size = New System.Drawing.Size(75, 29)
        Me.TXTRA.TabIndex = 16
        Me.TXTRA.TabStop = False
        '
        'TXTRC
        '
        Me.TXTRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTRC.Location = New System.Drawing.Point(80, 37)
        Me.TXTRC.Multiline = True
        Me.TXTRC.Name = "TXTRC"
        Me.TXTRC.ReadOnly = True
        Me.TXTRC.Size = New System.Drawing.Size(79, 29)
        Me.TXTRC.TabIndex = 15
        Me.TXTRC.TabStop = False
        '
        'TXTINS
        '
        Me.TXTINS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTINS.ForeColor = System.Drawing.Color.Blue
        Me.TXTINS.Location = New System.Drawing.Point(78, 105)
        Me.TXTINS.Name = "TXTINS"
        Me.TXTINS.ReadOnly = True
        Me.TXTINS.Size = New System.Drawing.Size(308, 22)
        Me.TXTINS.TabIndex = 19
        Me.TXTINS.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 19)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Instruction"
        '
        'TXTDISCOUNT
        '
        Me.TXTDISCOUNT.Location = New System.Drawing.Point(553, 105)
        Me.TXTDISCOUNT.Name = "TXTDISCOUNT"
        Me.TXTDISCOUNT.ReadOnly = True
        Me.TXTDISCOUNT.Size = New System.Drawing.Size(152, 20)
        Me.TXTDISCOUNT.TabIndex = 115
        Me.TXTDISCOUNT.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(391, 106)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(68, 19)
        Me.Label40.TabIndex = 116
        Me.Label40.Text = "Discount"
        '
        'TXTONO
        '
        Me.TXTONO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTONO.Location = New System.Drawing.Point(408, 10)
        Me.TXTONO.MaxLength = 5
        Me.TXTONO.Name = "TXTONO"
        Me.TXTONO.Size = New System.Drawing.Size(135, 22)
        Me.TXTONO.TabIndex = 0
        '
        'TxtRegNo
        '
        Me.TxtRegNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRegNo.Enabled = False
        Me.TxtRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegNo.Location = New System.Drawing.Point(152, 31)
        Me.TxtRegNo.Name = "TxtRegNo"
        Me.TxtRegNo.ReadOnly = True
        Me.TxtRegNo.Size = New System.Drawing.Size(157, 22)
        Me.TxtRegNo.TabIndex = 107
        Me.TxtRegNo.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 19)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "Reg No          :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtCellNo)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.TXTFN)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.TXTSEX)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.TXTAGE)
        Me.GroupBox1.Controls.Add(Me.TxtPatientName)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(43, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(713, 133)
        Me.GroupBox1.TabIndex = 79
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Persoanl Detail"
        '
        'TxtCellNo
        '
        Me.TxtCellNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCellNo.Location = New System.Drawing.Point(487, 43)
        Me.TxtCellNo.Name = "TxtCellNo"
        Me.TxtCellNo.ReadOnly = True
        Me.TxtCellNo.Size = New System.Drawing.Size(208, 22)
        Me.TxtCellNo.TabIndex = 16
        Me.TxtCellNo.TabStop = False
        Me.TxtCellNo.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(405, 42)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(53, 19)
        Me.Label49.TabIndex = 15
        Me.Label49.Text = "Cell   :"
        Me.Label49.Visible = False
        '
        'TXTFN
        '
        Me.TXTFN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTFN.ForeColor = System.Drawing.Color.Red
        Me.TXTFN.Location = New System.Drawing.Point(153, 39)
        Me.TXTFN.Name = "TXTFN"
        Me.TXTFN.ReadOnly = True
        Me.TXTFN.Size = New System.Drawing.Size(235, 22)
        Me.TXTFN.TabIndex = 14
        Me.TXTFN.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(8, 41)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(115, 19)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "F/H  Name       :"
        '
        'TXTSEX
        '
        Me.TXTSEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTSEX.Location = New System.Drawing.Point(638, 20)
        Me.TXTSEX.Name = "TXTSEX"
        Me.TXTSEX.ReadOnly = True
        Me.TXTSEX.Size = New System.Drawing.Size(57, 22)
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
        Me.GroupBox3.Location = New System.Drawing.Point(15, 59)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(687, 73)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Address"
        '
        'TXTS
        '
        Me.TXTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTS.Location = New System.Drawing.Point(471, 41)
        Me.TXTS.Name = "TXTS"
        Me.TXTS.ReadOnly = True
        Me.TXTS.Size = New System.Drawing.Size(209, 22)
        Me.TXTS.TabIndex = 17
        Me.TXTS.TabStop = False
        '
        'TXTT
        '
        Me.TXTT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTT.Location = New System.Drawing.Point(471, 19)
        Me.TXTT.Name = "TXTT"
        Me.TXTT.ReadOnly = True
        Me.TXTT.Size = New System.Drawing.Size(209, 22)
        Me.TXTT.TabIndex = 16
        Me.TXTT.TabStop = False
        '
        'TXTD
        '
        Me.TXTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTD.Location = New System.Drawing.Point(138, 42)
        Me.TXTD.Name = "TXTD"
        Me.TXTD.ReadOnly = True
        Me.TXTD.Size = New System.Drawing.Size(235, 22)
        Me.TXTD.TabIndex = 15
        Me.TXTD.TabStop = False
        '
        'TXTV
        '
        Me.TXTV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTV.Location = New System.Drawing.Point(138, 20)
        Me.TXTV.Name = "TXTV"
        Me.TXTV.ReadOnly = True
        Me.TXTV.Size = New System.Drawing.Size(235, 22)
        Me.TXTV.TabIndex = 11
        Me.TXTV.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 19)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Villege+Post :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 19)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "District          :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(390, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 19)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Taluk :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(390, 43)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 19)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "State  :"
        '
        'TXTAGE
        '
        Me.TXTAGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTAGE.Location = New System.Drawing.Point(487, 20)
        Me.TXTAGE.Name = "TXTAGE"
        Me.TXTAGE.ReadOnly = True
        Me.TXTAGE.Size = New System.Drawing.Size(57, 22)
        Me.TXTAGE.TabIndex = 10
        Me.TXTAGE.TabStop = False
        '
        'TxtPatientName
        '
        Me.TxtPatientName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPatientName.ForeColor = System.Drawing.Color.Red
        Me.TxtPatientName.Location = New System.Drawing.Point(153, 17)
        Me.TxtPatientName.Name = "TxtPatientName"
        Me.TxtPatientName.ReadOnly = True
        Me.TxtPatientName.Size = New System.Drawing.Size(235, 22)
        Me.TxtPatientName.TabIndex = 8
        Me.TxtPatientName.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(405, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 19)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Age   :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(546, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 19)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "Sex    :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(117, 19)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Patient Name   :"
        '
        'TxtOpticalShop
        '
        Me.TxtOpticalShop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpticalShop.Location = New System.Drawing.Point(152, 54)
        Me.TxtOpticalShop.Name = "TxtOpticalShop"
        Me.TxtOpticalShop.ReadOnly = True
        Me.TxtOpticalShop.Size = New System.Drawing.Size(157, 22)
        Me.TxtOpticalShop.TabIndex = 107
        Me.TxtOpticalShop.TabStop = False
        '
        'TXTPT
        '
        Me.TXTPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTPT.Location = New System.Drawing.Point(408, 56)
        Me.TXTPT.Name = "TXTPT"
        Me.TXTPT.ReadOnly = True
        Me.TXTPT.Size = New System.Drawing.Size(135, 22)
        Me.TXTPT.TabIndex = 108
        Me.TXTPT.TabStop = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(9, 9)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(107, 22)
        Me.Label44.TabIndex = 123
        Me.Label44.Text = "Order Date :"
        '
        'DTP1
        '
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(152, 10)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(157, 20)
        Me.DTP1.TabIndex = 124
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(434, 385)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(114, 19)
        Me.Label15.TabIndex = 85
        Me.Label15.Text = "Delivery Time :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(46, 384)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 19)
        Me.Label16.TabIndex = 86
        Me.Label16.Text = "Delivery Date :"
        '
        'TXTDT
        '
        Me.TXTDT.Enabled = False
        Me.TXTDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTDT.Location = New System.Drawing.Point(599, 385)
        Me.TXTDT.Name = "TXTDT"
        Me.TXTDT.Size = New System.Drawing.Size(153, 20)
        Me.TXTDT.TabIndex = 88
        Me.TXTDT.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(-4, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 19)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Frame:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(-4, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 19)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Glass :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(254, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 19)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "Amount:"
        '
        'TXTFA
        '
        Me.TXTFA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTFA.Location = New System.Drawing.Point(320, 25)
        Me.TXTFA.Name = "TXTFA"
        Me.TXTFA.ReadOnly = True
        Me.TXTFA.Size = New System.Drawing.Size(77, 22)
        Me.TXTFA.TabIndex = 27
        Me.TXTFA.TabStop = False
        Me.TXTFA.Text = "0"
        '
        'TXTGA
        '
        Me.TXTGA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTGA.Location = New System.Drawing.Point(320, 3)
        Me.TXTGA.Name = "TXTGA"
        Me.TXTGA.ReadOnly = True
        Me.TXTGA.Size = New System.Drawing.Size(77, 22)
        Me.TXTGA.TabIndex = 28
        Me.TXTGA.TabStop = False
        Me.TXTGA.Text = "0"
        '
        'TXTFT
        '
        Me.TXTFT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTFT.Location = New System.Drawing.Point(47, 25)
        Me.TXTFT.Name = "TXTFT"
        Me.TXTFT.ReadOnly = True
        Me.TXTFT.Size = New System.Drawing.Size(207, 22)
        Me.TXTFT.TabIndex = 82
        Me.TXTFT.TabStop = False
        '
        'TXTGT
        '
        Me.TXTGT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTGT.Location = New System.Drawing.Point(47, 3)
        Me.TXTGT.Name = "TXTGT"
        Me.TXTGT.ReadOnly = True
        Me.TXTGT.Size = New System.Drawing.Size(207, 22)
        Me.TXTGT.TabIndex = 83
        Me.TXTGT.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.TXTGT)
        Me.Panel2.Controls.Add(Me.TXTFT)
        Me.Panel2.Controls.Add(Me.TXTGA)
        Me.Panel2.Controls.Add(Me.TXTFA)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Location = New System.Drawing.Point(44, 427)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(407, 54)
        Me.Panel2.TabIndex = 91
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(254, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 19)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "Amount:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(-3, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 19)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Fitted Type:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(-1, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(86, 19)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Amount     :"
        '
        'TxtFittedAmount
        '
        Me.TxtFittedAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFittedAmount.Location = New System.Drawing.Point(82, 26)
        Me.TxtFittedAmount.Name = "TxtFittedAmount"
        Me.TxtFittedAmount.ReadOnly = True
        Me.TxtFittedAmount.Size = New System.Drawing.Size(70, 22)
        Me.TxtFittedAmount.TabIndex = 28
        Me.TxtFittedAmount.TabStop = False
        Me.TxtFittedAmount.Text = "0"
        '
        'TxtFittedType
        '
        Me.TxtFittedType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFittedType.Location = New System.Drawing.Point(82, 4)
        Me.TxtFittedType.Name = "TxtFittedType"
        Me.TxtFittedType.ReadOnly = True
        Me.TxtFittedType.Size = New System.Drawing.Size(217, 22)
        Me.TxtFittedType.TabIndex = 82
        Me.TxtFittedType.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.TxtFittedType)
        Me.Panel3.Controls.Add(Me.TxtFittedAmount)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Location = New System.Drawing.Point(452, 426)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(304, 55)
        Me.Panel3.TabIndex = 92
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(233, 485)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 19)
        Me.Label24.TabIndex = 93
        Me.Label24.Text = "Remark :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(43, 484)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 19)
        Me.Label23.TabIndex = 95
        Me.Label23.Text = "Grade            :"
        '
        'Btn_Save
        '
        Me.Btn_Save.BackgroundImage = CType(resources.GetObject("Btn_Save.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Save.FlatAppearance.BorderSize = 0
        Me.Btn_Save.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.ForeColor = System.Drawing.Color.Green
        Me.Btn_Save.Image = My.Resources.Resources.saveHS
        Me.Btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Save.Location = New System.Drawing.Point(0, 0)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(62, 32)
        Me.Btn_Save.TabIndex = 1
        Me.Btn_Save.Text = "&Save"
        Me.Btn_Save.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Save, "Save Delivery")
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(61, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 32)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "&Clear"
        Me.ToolTip1.SetToolTip(Me.Button2, "Clear")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.Image = My.Resources.Resources.CriticalError
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(125, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 32)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "&Exit"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button3, "Close")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.Btn_Save)
        Me.Panel4.Location = New System.Drawing.Point(280, 546)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(195, 37)
        Me.Panel4.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(258, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 19)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Prepaid :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(417, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 19)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "Balance:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(-5, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(79, 19)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Total Amt:"
        '
        'TXTTA
        '
        Me.TXTTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTTA.Location = New System.Drawing.Point(71, 4)
        Me.TXTTA.Name = "TXTTA"
        Me.TXTTA.ReadOnly = True
        Me.TXTTA.Size = New System.Drawing.Size(72, 22)
        Me.TXTTA.TabIndex = 23
        Me.TXTTA.TabStop = False
        Me.TXTTA.Text = "0"
        Me.TXTTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TXTPA
        '
        Me.TXTPA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTPA.Location = New System.Drawing.Point(329, 4)
        Me.TXTPA.Name = "TXTPA"
        Me.TXTPA.ReadOnly = True
        Me.TXTPA.Size = New System.Drawing.Size(72, 22)
        Me.TXTPA.TabIndex = 29
        Me.TXTPA.TabStop = False
        Me.TXTPA.Text = "0"
        Me.TXTPA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TXTBA
        '
        Me.TXTBA.BackColor = System.Drawing.SystemColors.Control
        Me.TXTBA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTBA.ForeColor = System.Drawing.Color.Red
        Me.TXTBA.Location = New System.Drawing.Point(483, 4)
        Me.TXTBA.Name = "TXTBA"
        Me.TXTBA.ReadOnly = True
        Me.TXTBA.Size = New System.Drawing.Size(72, 22)
        Me.TXTBA.TabIndex = 30
        Me.TXTBA.TabStop = False
        Me.TXTBA.Text = "0"
        Me.TXTBA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(557, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(74, 19)
        Me.Label31.TabIndex = 31
        Me.Label31.Text = "Net Amt :"
        '
        'TXTAA
        '
        Me.TXTAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTAA.Location = New System.Drawing.Point(632, 4)
        Me.TXTAA.Name = "TXTAA"
        Me.TXTAA.ReadOnly = True
        Me.TXTAA.Size = New System.Drawing.Size(72, 22)
        Me.TXTAA.TabIndex = 32
        Me.TXTAA.TabStop = False
        Me.TXTAA.Text = "0"
        Me.TXTAA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.TxtTax)
        Me.Panel5.Controls.Add(Me.Label50)
        Me.Panel5.Controls.Add(Me.TXTAA)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.TXTBA)
        Me.Panel5.Controls.Add(Me.TXTPA)
        Me.Panel5.Controls.Add(Me.TXTTA)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.ForeColor = System.Drawing.Color.Red
        Me.Panel5.Location = New System.Drawing.Point(47, 507)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(709, 37)
        Me.Panel5.TabIndex = 98
        '
        'TxtTax
        '
        Me.TxtTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTax.Location = New System.Drawing.Point(180, 4)
        Me.TxtTax.Name = "TxtTax"
        Me.TxtTax.ReadOnly = True
        Me.TxtTax.Size = New System.Drawing.Size(72, 22)
        Me.TxtTax.TabIndex = 34
        Me.TxtTax.TabStop = False
        Me.TxtTax.Text = "0"
        Me.TxtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(145, 6)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(39, 19)
        Me.Label50.TabIndex = 33
        Me.Label50.Text = "Tax:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(454, 485)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 19)
        Me.Label28.TabIndex = 99
        Me.Label28.Text = "Authority  :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(45, 365)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 19)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Order Date      :"
        '
        'TXTOD
        '
        Me.TXTOD.Enabled = False
        Me.TXTOD.Location = New System.Drawing.Point(196, 365)
        Me.TXTOD.Name = "TXTOD"
        Me.TXTOD.Size = New System.Drawing.Size(105, 20)
        Me.TXTOD.TabIndex = 104
        Me.TXTOD.TabStop = False
        '
        'TXTOT
        '
        Me.TXTOT.Enabled = False
        Me.TXTOT.Location = New System.Drawing.Point(599, 365)
        Me.TXTOT.Name = "TXTOT"
        Me.TXTOT.Size = New System.Drawing.Size(153, 20)
        Me.TXTOT.TabIndex = 105
        Me.TXTOT.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(433, 366)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 19)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "Order Time      :"
        '
        'TXTDD
        '
        Me.TXTDD.Enabled = False
        Me.TXTDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTDD.Location = New System.Drawing.Point(196, 384)
        Me.TXTDD.Name = "TXTDD"
        Me.TXTDD.Size = New System.Drawing.Size(105, 22)
        Me.TXTDD.TabIndex = 109
        Me.TXTDD.TabStop = False
        '
        'TxtFitted
        '
        Me.TxtFitted.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFitted.Location = New System.Drawing.Point(196, 404)
        Me.TxtFitted.Name = "TxtFitted"
        Me.TxtFitted.ReadOnly = True
        Me.TxtFitted.Size = New System.Drawing.Size(105, 22)
        Me.TxtFitted.TabIndex = 110
        Me.TxtFitted.TabStop = False
        '
        'TXTG
        '
        Me.TXTG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTG.Location = New System.Drawing.Point(144, 483)
        Me.TXTG.Name = "TXTG"
        Me.TXTG.ReadOnly = True
        Me.TXTG.Size = New System.Drawing.Size(85, 22)
        Me.TXTG.TabIndex = 111
        Me.TXTG.TabStop = False
        '
        'TXTR
        '
        Me.TXTR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTR.Location = New System.Drawing.Point(304, 484)
        Me.TXTR.Name = "TXTR"
        Me.TXTR.ReadOnly = True
        Me.TXTR.Size = New System.Drawing.Size(139, 22)
        Me.TXTR.TabIndex = 112
        Me.TXTR.TabStop = False
        '
        'TXTAUTH
        '
        Me.TXTAUTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTAUTH.Location = New System.Drawing.Point(536, 483)
        Me.TXTAUTH.Name = "TXTAUTH"
        Me.TXTAUTH.ReadOnly = True
        Me.TXTAUTH.Size = New System.Drawing.Size(217, 22)
        Me.TXTAUTH.TabIndex = 113
        Me.TXTAUTH.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(434, 405)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(116, 19)
        Me.Label37.TabIndex = 114
        Me.Label37.Text = "Status               :"
        '
        'TxtStatus
        '
        Me.TxtStatus.Location = New System.Drawing.Point(599, 404)
        Me.TxtStatus.Name = "TxtStatus"
        Me.TxtStatus.ReadOnly = True
        Me.TxtStatus.Size = New System.Drawing.Size(153, 20)
        Me.TxtStatus.TabIndex = 115
        Me.TxtStatus.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font("Courier New", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Button4.Location = New System.Drawing.Point(0, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(111, 33)
        Me.Button4.TabIndex = 117
        Me.Button4.Text = "Order Booking"
        Me.ToolTip1.SetToolTip(Me.Button4, "Go To Order Booking")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Maroon
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.BtnGlassPrescription)
        Me.Panel6.Controls.Add(Me.Button4)
        Me.Panel6.Location = New System.Drawing.Point(474, 546)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(230, 38)
        Me.Panel6.TabIndex = 125
        '
        'BtnGlassPrescription
        '
        Me.BtnGlassPrescription.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGlassPrescription.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnGlassPrescription.Font = New System.Drawing.Font("Courier New", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGlassPrescription.ForeColor = System.Drawing.Color.Fuchsia
        Me.BtnGlassPrescription.Location = New System.Drawing.Point(111, 0)
        Me.BtnGlassPrescription.Name = "BtnGlassPrescription"
        Me.BtnGlassPrescription.Size = New System.Drawing.Size(114, 33)
        Me.BtnGlassPrescription.TabIndex = 118
        Me.BtnGlassPrescription.Text = "Prescription"
        Me.ToolTip1.SetToolTip(Me.BtnGlassPrescription, "go for Glass Prescription")
        Me.BtnGlassPrescription.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(543, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 19)
        Me.Label12.TabIndex = 126
        Me.Label12.Text = "Prepare:"
        '
        'TxtPrdComplete
        '
        Me.TxtPrdComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrdComplete.Location = New System.Drawing.Point(607, 55)
        Me.TxtPrdComplete.Name = "TxtPrdComplete"
        Me.TxtPrdComplete.ReadOnly = True
        Me.TxtPrdComplete.Size = New System.Drawing.Size(102, 22)
        Me.TxtPrdComplete.TabIndex = 127
        Me.TxtPrdComplete.TabStop = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(307, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(102, 22)
        Me.Label38.TabIndex = 128
        Me.Label38.Text = "Order No   :"
        '
        'Txt_SerNo
        '
        Me.Txt_SerNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_SerNo.Enabled = False
        Me.Txt_SerNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SerNo.Location = New System.Drawing.Point(408, 33)
        Me.Txt_SerNo.Name = "Txt_SerNo"
        Me.Txt_SerNo.ReadOnly = True
        Me.Txt_SerNo.Size = New System.Drawing.Size(135, 22)
        Me.Txt_SerNo.TabIndex = 131
        Me.Txt_SerNo.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(309, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 19)
        Me.Label1.TabIndex = 130
        Me.Label1.Text = "SerNo          :"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Image = My.Resources.Resources.Print
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(200, 547)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 34)
        Me.Button1.TabIndex = 134
        Me.Button1.Text = "&Reprint"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button1, "Close")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(46, 404)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 19)
        Me.Label14.TabIndex = 89
        Me.Label14.Text = "Fitted               :"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Txt_IPANo)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.TxtPrdComplete)
        Me.GroupBox5.Controls.Add(Me.Txt_SerNo)
        Me.GroupBox5.Controls.Add(Me.TXTONO)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.DTP1)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.TxtRegNo)
        Me.GroupBox5.Controls.Add(Me.TxtOpticalShop)
        Me.GroupBox5.Controls.Add(Me.TXTPT)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Location = New System.Drawing.Point(44, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(712, 80)
        Me.GroupBox5.TabIndex = 132
        Me.GroupBox5.TabStop = False
        '
        'Txt_IPANo
        '
        Me.Txt_IPANo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IPANo.Location = New System.Drawing.Point(607, 32)
        Me.Txt_IPANo.Name = "Txt_IPANo"
        Me.Txt_IPANo.ReadOnly = True
        Me.Txt_IPANo.Size = New System.Drawing.Size(102, 22)
        Me.Txt_IPANo.TabIndex = 133
        Me.Txt_IPANo.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(543, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 19)
        Me.Label13.TabIndex = 132
        Me.Label13.Text = "IPA No :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(-1, -1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(198, 25)
        Me.Label19.TabIndex = 133
        Me.Label19.Text = "*** Optical Delivery ***"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.SynchronizingObject = Me
        '
        'Delevary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 594)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.TxtStatus)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TXTAUTH)
        Me.Controls.Add(Me.TXTR)
        Me.Controls.Add(Me.TXTG)
        Me.Controls.Add(Me.TxtFitted)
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
        Me.MaximizeBox = False
        Me.Name = "Delevary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DELIVERY"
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
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TXTINS As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtRegNo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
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
    Friend WithEvents TxtPatientName As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TxtOpticalShop As System.Windows.Forms.TextBox
    Friend WithEvents TXTPT As System.Windows.Forms.TextBox
    Friend WithEvents TXTONO As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TXTLNS As System.Windows.Forms.TextBox
    Friend WithEvents TXTLNV As System.Windows.Forms.TextBox
    Friend WithEvents TXTLDV As System.Windows.Forms.TextBox
    Friend WithEvents TXTLDS As System.Windows.Forms.TextBox
    Friend WithEvents TXTLA As System.Windows.Forms.TextBox
    Friend WithEvents TXTLC As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TXTRNS As System.Windows.Forms.TextBox
    Friend WithEvents TXTRNV As System.Windows.Forms.TextBox
    Friend WithEvents TXTRDV As System.Windows.Forms.TextBox
    Friend WithEvents TxtRDS As System.Windows.Forms.TextBox
    Friend WithEvents TXTRA As System.Windows.Forms.TextBox
    Friend WithEvents TXTRC As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TXTDT As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TXTFA As System.Windows.Forms.TextBox
    Friend WithEvents TXTGA As System.Windows.Forms.TextBox
    Friend WithEvents TXTFT As System.Windows.Forms.TextBox
    Friend WithEvents TXTGT As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtFittedAmount As System.Windows.Forms.TextBox
    Friend WithEvents TxtFittedType As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TXTTA As System.Windows.Forms.TextBox
    Friend WithEvents TXTPA As System.Windows.Forms.TextBox
    Friend WithEvents TXTBA As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TXTAA As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TXTOD As System.Windows.Forms.TextBox
    Friend WithEvents TXTOT As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXTDD As System.Windows.Forms.TextBox
    Friend WithEvents TxtFitted As System.Windows.Forms.TextBox
    Friend WithEvents TXTG As System.Windows.Forms.TextBox
    Friend WithEvents TXTR As System.Windows.Forms.TextBox
    Friend WithEvents TXTAUTH As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TXTDISCOUNT As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TxtStatus As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtPrdComplete As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Txt_SerNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_IPANo As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TxtCellNo As System.Windows.Forms.TextBox
    Friend WithEvents BtnGlassPrescription As System.Windows.Forms.Button
    Friend WithEvents TxtTax As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
End Class
