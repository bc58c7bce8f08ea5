<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Monthly_Optical_PatientDetail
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrbFitted = New System.Windows.Forms.GroupBox()
        Me.Lbl_FtFree = New System.Windows.Forms.Label()
        Me.Lbl_FtSubsidy = New System.Windows.Forms.Label()
        Me.Lbl_FtPaid = New System.Windows.Forms.Label()
        Me.Lbl_FtTotal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GrbFrame = New System.Windows.Forms.GroupBox()
        Me.Lbl_FFree = New System.Windows.Forms.Label()
        Me.Lbl_FSubsidy = New System.Windows.Forms.Label()
        Me.Lbl_FPaid = New System.Windows.Forms.Label()
        Me.Lbl_FTotal = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GrbGlass = New System.Windows.Forms.GroupBox()
        Me.Lbl_Fg = New System.Windows.Forms.Label()
        Me.Lbl_SG = New System.Windows.Forms.Label()
        Me.Lbl_PG = New System.Windows.Forms.Label()
        Me.Lbl_TG = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GrbGrandTotal = New System.Windows.Forms.GroupBox()
        Me.LblGTotal = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DGVReport = New System.Windows.Forms.DataGridView()
        Me.ARTICLE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FREE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SUBSIDY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PAID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnExecute = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Cmb_ShopName = New System.Windows.Forms.ComboBox()
        Me.Cmb_Item = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GrbFitted.SuspendLayout()
        Me.GrbFrame.SuspendLayout()
        Me.GrbGlass.SuspendLayout()
        Me.GrbGrandTotal.SuspendLayout()
        CType(Me.DGVReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.DGVReport)
        Me.Panel1.Location = New System.Drawing.Point(5, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(905, 542)
        Me.Panel1.TabIndex = 3
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.GrbFitted)
        Me.FlowLayoutPanel1.Controls.Add(Me.GrbFrame)
        Me.FlowLayoutPanel1.Controls.Add(Me.GrbGlass)
        Me.FlowLayoutPanel1.Controls.Add(Me.GrbGrandTotal)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(654, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(246, 491)
        Me.FlowLayoutPanel1.TabIndex = 93
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Purple
        Me.Label1.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 28)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "  *** Opticle Sell Detail ***"
        '
        'GrbFitted
        '
        Me.GrbFitted.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GrbFitted.Controls.Add(Me.Lbl_FtFree)
        Me.GrbFitted.Controls.Add(Me.Lbl_FtSubsidy)
        Me.GrbFitted.Controls.Add(Me.Lbl_FtPaid)
        Me.GrbFitted.Controls.Add(Me.Lbl_FtTotal)
        Me.GrbFitted.Controls.Add(Me.Label5)
        Me.GrbFitted.Controls.Add(Me.Label3)
        Me.GrbFitted.Controls.Add(Me.Label2)
        Me.GrbFitted.Controls.Add(Me.Label6)
        Me.GrbFitted.Font = New System.Drawing.Font("Rockwell", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbFitted.Location = New System.Drawing.Point(3, 31)
        Me.GrbFitted.Name = "GrbFitted"
        Me.GrbFitted.Size = New System.Drawing.Size(240, 127)
        Me.GrbFitted.TabIndex = 2
        Me.GrbFitted.TabStop = False
        Me.GrbFitted.Text = "Fitted"
        '
        'Lbl_FtFree
        '
        Me.Lbl_FtFree.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_FtFree.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FtFree.ForeColor = System.Drawing.Color.Black
        Me.Lbl_FtFree.Location = New System.Drawing.Point(115, 20)
        Me.Lbl_FtFree.Name = "Lbl_FtFree"
        Me.Lbl_FtFree.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_FtFree.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_FtFree.TabIndex = 95
        Me.Lbl_FtFree.Text = "0"
        '
        'Lbl_FtSubsidy
        '
        Me.Lbl_FtSubsidy.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_FtSubsidy.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FtSubsidy.ForeColor = System.Drawing.Color.Black
        Me.Lbl_FtSubsidy.Location = New System.Drawing.Point(115, 45)
        Me.Lbl_FtSubsidy.Name = "Lbl_FtSubsidy"
        Me.Lbl_FtSubsidy.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_FtSubsidy.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_FtSubsidy.TabIndex = 94
        Me.Lbl_FtSubsidy.Text = "0"
        '
        'Lbl_FtPaid
        '
        Me.Lbl_FtPaid.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_FtPaid.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FtPaid.ForeColor = System.Drawing.Color.Black
        Me.Lbl_FtPaid.Location = New System.Drawing.Point(115, 71)
        Me.Lbl_FtPaid.Name = "Lbl_FtPaid"
        Me.Lbl_FtPaid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_FtPaid.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_FtPaid.TabIndex = 93
        Me.Lbl_FtPaid.Text = "0"
        '
        'Lbl_FtTotal
        '
        Me.Lbl_FtTotal.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_FtTotal.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FtTotal.ForeColor = System.Drawing.Color.Red
        Me.Lbl_FtTotal.Location = New System.Drawing.Point(115, 97)
        Me.Lbl_FtTotal.Name = "Lbl_FtTotal"
        Me.Lbl_FtTotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_FtTotal.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_FtTotal.TabIndex = 92
        Me.Lbl_FtTotal.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(14, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 25)
        Me.Label5.TabIndex = 91
        Me.Label5.Text = "Total    -"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(13, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 25)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "Paid     -"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 25)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Subsidy -"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(12, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 25)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "Free      -"
        '
        'GrbFrame
        '
        Me.GrbFrame.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GrbFrame.Controls.Add(Me.Lbl_FFree)
        Me.GrbFrame.Controls.Add(Me.Lbl_FSubsidy)
        Me.GrbFrame.Controls.Add(Me.Lbl_FPaid)
        Me.GrbFrame.Controls.Add(Me.Lbl_FTotal)
        Me.GrbFrame.Controls.Add(Me.Label16)
        Me.GrbFrame.Controls.Add(Me.Label17)
        Me.GrbFrame.Controls.Add(Me.Label18)
        Me.GrbFrame.Controls.Add(Me.Label19)
        Me.GrbFrame.Font = New System.Drawing.Font("Rockwell", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbFrame.Location = New System.Drawing.Point(3, 164)
        Me.GrbFrame.Name = "GrbFrame"
        Me.GrbFrame.Size = New System.Drawing.Size(240, 127)
        Me.GrbFrame.TabIndex = 3
        Me.GrbFrame.TabStop = False
        Me.GrbFrame.Text = "Frame"
        '
        'Lbl_FFree
        '
        Me.Lbl_FFree.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_FFree.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FFree.ForeColor = System.Drawing.Color.Black
        Me.Lbl_FFree.Location = New System.Drawing.Point(115, 20)
        Me.Lbl_FFree.Name = "Lbl_FFree"
        Me.Lbl_FFree.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_FFree.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_FFree.TabIndex = 95
        Me.Lbl_FFree.Text = "0"
        '
        'Lbl_FSubsidy
        '
        Me.Lbl_FSubsidy.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_FSubsidy.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FSubsidy.ForeColor = System.Drawing.Color.Black
        Me.Lbl_FSubsidy.Location = New System.Drawing.Point(115, 45)
        Me.Lbl_FSubsidy.Name = "Lbl_FSubsidy"
        Me.Lbl_FSubsidy.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_FSubsidy.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_FSubsidy.TabIndex = 94
        Me.Lbl_FSubsidy.Text = "0"
        '
        'Lbl_FPaid
        '
        Me.Lbl_FPaid.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_FPaid.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FPaid.ForeColor = System.Drawing.Color.Black
        Me.Lbl_FPaid.Location = New System.Drawing.Point(115, 71)
        Me.Lbl_FPaid.Name = "Lbl_FPaid"
        Me.Lbl_FPaid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_FPaid.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_FPaid.TabIndex = 93
        Me.Lbl_FPaid.Text = "0"
        '
        'Lbl_FTotal
        '
        Me.Lbl_FTotal.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_FTotal.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FTotal.ForeColor = System.Drawing.Color.Red
        Me.Lbl_FTotal.Location = New System.Drawing.Point(115, 97)
        Me.Lbl_FTotal.Name = "Lbl_FTotal"
        Me.Lbl_FTotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_FTotal.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_FTotal.TabIndex = 92
        Me.Lbl_FTotal.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label16.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(14, 97)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 25)
        Me.Label16.TabIndex = 91
        Me.Label16.Text = "Total    -"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label17.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(13, 71)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 25)
        Me.Label17.TabIndex = 90
        Me.Label17.Text = "Paid     -"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label18.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(12, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 25)
        Me.Label18.TabIndex = 89
        Me.Label18.Text = "Subsidy -"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label19.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(12, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 25)
        Me.Label19.TabIndex = 88
        Me.Label19.Text = "Free      -"
        '
        'GrbGlass
        '
        Me.GrbGlass.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GrbGlass.Controls.Add(Me.Lbl_Fg)
        Me.GrbGlass.Controls.Add(Me.Lbl_SG)
        Me.GrbGlass.Controls.Add(Me.Lbl_PG)
        Me.GrbGlass.Controls.Add(Me.Lbl_TG)
        Me.GrbGlass.Controls.Add(Me.Label12)
        Me.GrbGlass.Controls.Add(Me.Label13)
        Me.GrbGlass.Controls.Add(Me.Label14)
        Me.GrbGlass.Controls.Add(Me.Label15)
        Me.GrbGlass.Font = New System.Drawing.Font("Rockwell", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbGlass.Location = New System.Drawing.Point(3, 297)
        Me.GrbGlass.Name = "GrbGlass"
        Me.GrbGlass.Size = New System.Drawing.Size(240, 127)
        Me.GrbGlass.TabIndex = 4
        Me.GrbGlass.TabStop = False
        Me.GrbGlass.Text = "Glass"
        '
        'Lbl_Fg
        '
        Me.Lbl_Fg.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Fg.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Fg.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Fg.Location = New System.Drawing.Point(115, 20)
        Me.Lbl_Fg.Name = "Lbl_Fg"
        Me.Lbl_Fg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_Fg.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_Fg.TabIndex = 95
        Me.Lbl_Fg.Text = "0"
        '
        'Lbl_SG
        '
        Me.Lbl_SG.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_SG.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_SG.ForeColor = System.Drawing.Color.Black
        Me.Lbl_SG.Location = New System.Drawing.Point(115, 45)
        Me.Lbl_SG.Name = "Lbl_SG"
        Me.Lbl_SG.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_SG.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_SG.TabIndex = 94
        Me.Lbl_SG.Text = "0"
        '
        'Lbl_PG
        '
        Me.Lbl_PG.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_PG.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_PG.ForeColor = System.Drawing.Color.Black
        Me.Lbl_PG.Location = New System.Drawing.Point(115, 71)
        Me.Lbl_PG.Name = "Lbl_PG"
        Me.Lbl_PG.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_PG.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_PG.TabIndex = 93
        Me.Lbl_PG.Text = "0"
        '
        'Lbl_TG
        '
        Me.Lbl_TG.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_TG.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_TG.ForeColor = System.Drawing.Color.Red
        Me.Lbl_TG.Location = New System.Drawing.Point(115, 97)
        Me.Lbl_TG.Name = "Lbl_TG"
        Me.Lbl_TG.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lbl_TG.Size = New System.Drawing.Size(98, 25)
        Me.Lbl_TG.TabIndex = 92
        Me.Lbl_TG.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label12.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(14, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 25)
        Me.Label12.TabIndex = 91
        Me.Label12.Text = "Total    -"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label13.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(13, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 25)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "Paid     -"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label14.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(12, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 25)
        Me.Label14.TabIndex = 89
        Me.Label14.Text = "Subsidy -"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label15.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(12, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 25)
        Me.Label15.TabIndex = 88
        Me.Label15.Text = "Free      -"
        '
        'GrbGrandTotal
        '
        Me.GrbGrandTotal.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GrbGrandTotal.Controls.Add(Me.LblGTotal)
        Me.GrbGrandTotal.Controls.Add(Me.Label22)
        Me.GrbGrandTotal.Font = New System.Drawing.Font("Rockwell", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbGrandTotal.Location = New System.Drawing.Point(3, 430)
        Me.GrbGrandTotal.Name = "GrbGrandTotal"
        Me.GrbGrandTotal.Size = New System.Drawing.Size(240, 59)
        Me.GrbGrandTotal.TabIndex = 5
        Me.GrbGrandTotal.TabStop = False
        '
        'LblGTotal
        '
        Me.LblGTotal.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LblGTotal.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGTotal.ForeColor = System.Drawing.Color.Red
        Me.LblGTotal.Location = New System.Drawing.Point(117, 21)
        Me.LblGTotal.Name = "LblGTotal"
        Me.LblGTotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblGTotal.Size = New System.Drawing.Size(98, 25)
        Me.LblGTotal.TabIndex = 92
        Me.LblGTotal.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label22.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(14, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 25)
        Me.Label22.TabIndex = 91
        Me.Label22.Text = "Grand Total-"
        '
        'DGVReport
        '
        Me.DGVReport.AllowUserToAddRows = False
        Me.DGVReport.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVReport.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DGVReport.BackgroundColor = System.Drawing.Color.White
        Me.DGVReport.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVReport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGVReport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVReport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ARTICLE, Me.FREE, Me.SUBSIDY, Me.PAID, Me.ColTotal})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVReport.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGVReport.Location = New System.Drawing.Point(0, 0)
        Me.DGVReport.Name = "DGVReport"
        Me.DGVReport.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVReport.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGVReport.RowHeadersVisible = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVReport.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVReport.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVReport.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DGVReport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVReport.Size = New System.Drawing.Size(656, 540)
        Me.DGVReport.TabIndex = 1
        Me.DGVReport.TabStop = False
        '
        'ARTICLE
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ARTICLE.DefaultCellStyle = DataGridViewCellStyle1
        Me.ARTICLE.HeaderText = "Article Name"
        Me.ARTICLE.Name = "ARTICLE"
        Me.ARTICLE.ReadOnly = True
        Me.ARTICLE.Width = 250
        '
        'FREE
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FREE.DefaultCellStyle = DataGridViewCellStyle2
        Me.FREE.HeaderText = "Free"
        Me.FREE.Name = "FREE"
        Me.FREE.ReadOnly = True
        Me.FREE.Width = 95
        '
        'SUBSIDY
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SUBSIDY.DefaultCellStyle = DataGridViewCellStyle3
        Me.SUBSIDY.HeaderText = "Subsidy"
        Me.SUBSIDY.Name = "SUBSIDY"
        Me.SUBSIDY.ReadOnly = True
        Me.SUBSIDY.Width = 95
        '
        'PAID
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PAID.DefaultCellStyle = DataGridViewCellStyle4
        Me.PAID.HeaderText = "Paid"
        Me.PAID.Name = "PAID"
        Me.PAID.ReadOnly = True
        Me.PAID.Width = 95
        '
        'ColTotal
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColTotal.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColTotal.HeaderText = "Total"
        Me.ColTotal.Name = "ColTotal"
        Me.ColTotal.ReadOnly = True
        Me.ColTotal.Width = 95
        '
        'BtnExecute
        '
        Me.BtnExecute.BackgroundImage = My.Resources.Resources.preview
        Me.BtnExecute.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExecute.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BtnExecute.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExecute.ForeColor = System.Drawing.Color.Blue
        Me.BtnExecute.Location = New System.Drawing.Point(844, 10)
        Me.BtnExecute.Name = "BtnExecute"
        Me.BtnExecute.Size = New System.Drawing.Size(30, 30)
        Me.BtnExecute.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.BtnExecute, "Generate Report !")
        Me.BtnExecute.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImage = My.Resources.Resources.Close
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClose.Location = New System.Drawing.Point(873, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(30, 30)
        Me.BtnClose.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close Report !")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.BtnClose)
        Me.GroupBox2.Controls.Add(Me.BtnExecute)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.DTP2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.DTP1)
        Me.GroupBox2.Controls.Add(Me.Cmb_ShopName)
        Me.GroupBox2.Controls.Add(Me.Cmb_Item)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(904, 71)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(317, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 19)
        Me.Label9.TabIndex = 92
        Me.Label9.Text = "Item Type:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(601, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 19)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "Date from:"
        '
        'DTP2
        '
        Me.DTP2.CalendarFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(690, 38)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(142, 27)
        Me.DTP2.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(650, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 19)
        Me.Label7.TabIndex = 90
        Me.Label7.Text = "To :"
        '
        'DTP1
        '
        Me.DTP1.CalendarFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(690, 10)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(142, 27)
        Me.DTP1.TabIndex = 2
        '
        'Cmb_ShopName
        '
        Me.Cmb_ShopName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.Cmb_ShopName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cmb_ShopName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_ShopName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_ShopName.FormattingEnabled = True
        Me.Cmb_ShopName.Location = New System.Drawing.Point(117, 10)
        Me.Cmb_ShopName.Name = "Cmb_ShopName"
        Me.Cmb_ShopName.Size = New System.Drawing.Size(181, 27)
        Me.Cmb_ShopName.TabIndex = 0
        '
        'Cmb_Item
        '
        Me.Cmb_Item.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.Cmb_Item.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cmb_Item.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Item.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Item.FormattingEnabled = True
        Me.Cmb_Item.Items.AddRange(New Object() {"--- ALL ---", "FRAME", "FITTED", "GLASS"})
        Me.Cmb_Item.Location = New System.Drawing.Point(402, 10)
        Me.Cmb_Item.Name = "Cmb_Item"
        Me.Cmb_Item.Size = New System.Drawing.Size(181, 27)
        Me.Cmb_Item.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 19)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "Shop Name :"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(6, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(904, 28)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Category wise Item Dispense Report"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Monthly_Optical_PatientDetail
        '
        Me.AcceptButton = Me.BtnExecute
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(913, 648)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "Monthly_Optical_PatientDetail"
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GrbFitted.ResumeLayout(False)
        Me.GrbFitted.PerformLayout()
        Me.GrbFrame.ResumeLayout(False)
        Me.GrbFrame.PerformLayout()
        Me.GrbGlass.ResumeLayout(False)
        Me.GrbGlass.PerformLayout()
        Me.GrbGrandTotal.ResumeLayout(False)
        Me.GrbGrandTotal.PerformLayout()
        CType(Me.DGVReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DGVReport As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GrbFitted As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_FtTotal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_FtFree As System.Windows.Forms.Label
    Friend WithEvents Lbl_FtSubsidy As System.Windows.Forms.Label
    Friend WithEvents Lbl_FtPaid As System.Windows.Forms.Label
    Friend WithEvents GrbFrame As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_FFree As System.Windows.Forms.Label
    Friend WithEvents Lbl_FSubsidy As System.Windows.Forms.Label
    Friend WithEvents Lbl_FPaid As System.Windows.Forms.Label
    Friend WithEvents Lbl_FTotal As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GrbGlass As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Fg As System.Windows.Forms.Label
    Friend WithEvents Lbl_SG As System.Windows.Forms.Label
    Friend WithEvents Lbl_PG As System.Windows.Forms.Label
    Friend WithEvents Lbl_TG As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GrbGrandTotal As System.Windows.Forms.GroupBox
    Friend WithEvents LblGTotal As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cmb_ShopName As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Item As System.Windows.Forms.ComboBox
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnExecute As System.Windows.Forms.Button
    Friend WithEvents ARTICLE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FREE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SUBSIDY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
