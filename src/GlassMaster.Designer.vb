<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GlassMaster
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Label1 = New System.Windows.Forms.Label
        Panel1 = New System.Windows.Forms.Panel
        DataGridView1 = New System.Windows.Forms.DataGridView
        Panel2 = New System.Windows.Forms.Panel
        NudTaxPercentage = New System.Windows.Forms.NumericUpDown
        Label5 = New System.Windows.Forms.Label
        Panel3 = New System.Windows.Forms.Panel
        BtnAdd = New System.Windows.Forms.Button
        BtnExit = New System.Windows.Forms.Button
        BtnClear = New System.Windows.Forms.Button
        BtnEdit = New System.Windows.Forms.Button
        Cmb_Active = New System.Windows.Forms.ComboBox
        Txt_GlassName = New System.Windows.Forms.TextBox
        Txt_GlassCode = New System.Windows.Forms.TextBox
        Label4 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Label9 = New System.Windows.Forms.Label
        TXTHSNCODE = New System.Windows.Forms.TextBox
        Panel1.SuspendLayout()
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel2.SuspendLayout()
        CType(NudTaxPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Label1.BackColor = System.Drawing.Color.Silver
        Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.Location = New System.Drawing.Point(48, 3)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(848, 30)
        Label1.TabIndex = 5
        Label1.Text = "GLASS  MASTER"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel1.Controls.Add(DataGridView1)
        Panel1.Controls.Add(Panel2)
        Panel1.Location = New System.Drawing.Point(48, 35)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(848, 501)
        Panel1.TabIndex = 4
        '
        'DataGridView1
        '
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToDeleteRows = False
        DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Location = New System.Drawing.Point(15, 227)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridView1.RowHeadersVisible = False
        DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DataGridView1.Size = New System.Drawing.Size(826, 269)
        DataGridView1.TabIndex = 3
        DataGridView1.TabStop = False
        '
        'Panel2
        '
        Panel2.Controls.Add(Label9)
        Panel2.Controls.Add(TXTHSNCODE)
        Panel2.Controls.Add(NudTaxPercentage)
        Panel2.Controls.Add(Label5)
        Panel2.Controls.Add(Panel3)
        Panel2.Controls.Add(Cmb_Active)
        Panel2.Controls.Add(Txt_GlassName)
        Panel2.Controls.Add(Txt_GlassCode)
        Panel2.Controls.Add(Label4)
        Panel2.Controls.Add(Label3)
        Panel2.Controls.Add(Label2)
        Panel2.Location = New System.Drawing.Point(15, 12)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(826, 209)
        Panel2.TabIndex = 3
        '
        'NudTaxPercentage
        '
        NudTaxPercentage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NudTaxPercentage.Location = New System.Drawing.Point(222, 87)
        NudTaxPercentage.Name = "NudTaxPercentage"
        NudTaxPercentage.Size = New System.Drawing.Size(120, 27)
        NudTaxPercentage.TabIndex = 3
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(59, 89)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(135, 19)
        Label5.TabIndex = 6
        Label5.Text = "TAX PERCENTAGE :"
        '
        'Panel3
        '
        Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel3.Controls.Add(BtnAdd)
        Panel3.Controls.Add(BtnExit)
        Panel3.Controls.Add(BtnClear)
        Panel3.Controls.Add(BtnEdit)
        Panel3.Location = New System.Drawing.Point(63, 160)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(420, 39)
        Panel3.TabIndex = 4
        '
        'BtnAdd
        '
        BtnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        BtnAdd.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnAdd.ForeColor = System.Drawing.Color.Black
        BtnAdd.Location = New System.Drawing.Point(34, 4)
        BtnAdd.Name = "BtnAdd"
        BtnAdd.Size = New System.Drawing.Size(90, 30)
        BtnAdd.TabIndex = 5
        BtnAdd.Text = "Add  "
        ToolTip1.SetToolTip(BtnAdd, "Add Glass")
        BtnAdd.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        BtnExit.Cursor = System.Windows.Forms.Cursors.No
        BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        BtnExit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnExit.ForeColor = System.Drawing.Color.Black
        BtnExit.Location = New System.Drawing.Point(301, 4)
        BtnExit.Name = "BtnExit"
        BtnExit.Size = New System.Drawing.Size(90, 30)
        BtnExit.TabIndex = 8
        BtnExit.Text = "&Close"
        ToolTip1.SetToolTip(BtnExit, "Close")
        BtnExit.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        BtnClear.Cursor = System.Windows.Forms.Cursors.No
        BtnClear.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnClear.ForeColor = System.Drawing.Color.Black
        BtnClear.Location = New System.Drawing.Point(212, 4)
        BtnClear.Name = "BtnClear"
        BtnClear.Size = New System.Drawing.Size(90, 30)
        BtnClear.TabIndex = 7
        BtnClear.Text = "Clear"
        ToolTip1.SetToolTip(BtnClear, "Clear")
        BtnClear.UseVisualStyleBackColor = True
        '
        'BtnEdit
        '
        BtnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        BtnEdit.Enabled = False
        BtnEdit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnEdit.ForeColor = System.Drawing.Color.Black
        BtnEdit.Location = New System.Drawing.Point(123, 4)
        BtnEdit.Name = "BtnEdit"
        BtnEdit.Size = New System.Drawing.Size(90, 30)
        BtnEdit.TabIndex = 6
        BtnEdit.Text = "Edit "
        ToolTip1.SetToolTip(BtnEdit, "Edit Glass")
        BtnEdit.UseVisualStyleBackColor = True
        '
        'Cmb_Active
        '
        Cmb_Active.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_Active.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Cmb_Active.FormattingEnabled = True
        Cmb_Active.Items.AddRange(New Object() {"Y", "N"})
        Cmb_Active.Location = New System.Drawing.Point(222, 121)
        Cmb_Active.Name = "Cmb_Active"
        Cmb_Active.Size = New System.Drawing.Size(121, 27)
        Cmb_Active.TabIndex = 4
        '
        'Txt_GlassName
        '
        Txt_GlassName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Txt_GlassName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Txt_GlassName.Location = New System.Drawing.Point(222, 53)
        Txt_GlassName.MaxLength = 35
        Txt_GlassName.Name = "Txt_GlassName"
        Txt_GlassName.Size = New System.Drawing.Size(233, 27)
        Txt_GlassName.TabIndex = 1
        '
        'Txt_GlassCode
        '
        Txt_GlassCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Txt_GlassCode.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Txt_GlassCode.Location = New System.Drawing.Point(222, 14)
        Txt_GlassCode.MaxLength = 3
        Txt_GlassCode.Name = "Txt_GlassCode"
        Txt_GlassCode.Size = New System.Drawing.Size(233, 27)
        Txt_GlassCode.TabIndex = 0
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Black
        Label4.Location = New System.Drawing.Point(59, 124)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(68, 19)
        Label4.TabIndex = 5
        Label4.Text = "ACTIVE  :"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Black
        Label3.Location = New System.Drawing.Point(59, 56)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(107, 19)
        Label3.TabIndex = 4
        Label3.Text = "GLASS NAME :"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Black
        Label2.Location = New System.Drawing.Point(59, 17)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(101, 19)
        Label2.TabIndex = 3
        Label2.Text = "GLASS CODE :"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Black
        Label9.Location = New System.Drawing.Point(461, 22)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(83, 19)
        Label9.TabIndex = 21
        Label9.Text = "HSN CODE:"
        '
        'TXTHSNCODE
        '
        TXTHSNCODE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXTHSNCODE.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TXTHSNCODE.Location = New System.Drawing.Point(461, 53)
        TXTHSNCODE.MaxLength = 50
        TXTHSNCODE.Name = "TXTHSNCODE"
        TXTHSNCODE.Size = New System.Drawing.Size(159, 26)
        TXTHSNCODE.TabIndex = 2
        '
        'GlassMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = BtnExit
        Me.ClientSize = New System.Drawing.Size(906, 548)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Panel1)
        Me.Name = "GlassMaster"
        Me.ShowIcon = False
        Panel1.ResumeLayout(False)
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        CType(NudTaxPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_Active As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_GlassName As System.Windows.Forms.TextBox
    Friend WithEvents Txt_GlassCode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NudTaxPercentage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TXTHSNCODE As System.Windows.Forms.TextBox
End Class
