<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderStatus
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblUnprepared = New System.Windows.Forms.Label()
        Me.LblPrepared = New System.Windows.Forms.Label()
        Me.Lbl_Total = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnShow = New System.Windows.Forms.Button()
        Me.DTPOrderDate = New System.Windows.Forms.DateTimePicker()
        Me.TxtOrderNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GrbPrepare = New System.Windows.Forms.GroupBox()
        Me.CmbFitterName = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.BtnPrepare = New System.Windows.Forms.Button()
        Me.DTPOrderDatePrepare = New System.Windows.Forms.DateTimePicker()
        Me.TxtOrderNoPrepare = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblFitterCode = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GrbPrepare.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GrbPrepare)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(3, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(910, 588)
        Me.Panel1.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LblUnprepared)
        Me.GroupBox1.Controls.Add(Me.LblPrepared)
        Me.GroupBox1.Controls.Add(Me.Lbl_Total)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.DTPOrderDate)
        Me.GroupBox1.Controls.Add(Me.TxtOrderNo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(899, 506)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Order Status"
        '
        'LblUnprepared
        '
        Me.LblUnprepared.AutoSize = True
        Me.LblUnprepared.Font = New System.Drawing.Font("Cooper Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnprepared.ForeColor = System.Drawing.Color.Blue
        Me.LblUnprepared.Location = New System.Drawing.Point(216, 41)
        Me.LblUnprepared.Name = "LblUnprepared"
        Me.LblUnprepared.Size = New System.Drawing.Size(19, 19)
        Me.LblUnprepared.TabIndex = 35
        Me.LblUnprepared.Text = "0"
        '
        'LblPrepared
        '
        Me.LblPrepared.AutoSize = True
        Me.LblPrepared.Font = New System.Drawing.Font("Cooper Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrepared.ForeColor = System.Drawing.Color.Blue
        Me.LblPrepared.Location = New System.Drawing.Point(127, 41)
        Me.LblPrepared.Name = "LblPrepared"
        Me.LblPrepared.Size = New System.Drawing.Size(19, 19)
        Me.LblPrepared.TabIndex = 34
        Me.LblPrepared.Text = "0"
        '
        'Lbl_Total
        '
        Me.Lbl_Total.AutoSize = True
        Me.Lbl_Total.Font = New System.Drawing.Font("Cooper Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Total.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Total.Location = New System.Drawing.Point(32, 40)
        Me.Lbl_Total.Name = "Lbl_Total"
        Me.Lbl_Total.Size = New System.Drawing.Size(19, 19)
        Me.Lbl_Total.TabIndex = 31
        Me.Lbl_Total.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(272, 19)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Total Order =  Prepared  + Unprepared"
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(4, 61)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 10
        Me.DataGridView1.Size = New System.Drawing.Size(889, 439)
        Me.DataGridView1.TabIndex = 29
        Me.DataGridView1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.BtnClose)
        Me.Panel3.Location = New System.Drawing.Point(816, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(81, 43)
        Me.Panel3.TabIndex = 22
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImage = My.Resources.Resources.button_smallBlue_search
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.Cursor = System.Windows.Forms.Cursors.No
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Location = New System.Drawing.Point(1, 1)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 36)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "Exit"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.BtnShow)
        Me.Panel5.Location = New System.Drawing.Point(735, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(81, 43)
        Me.Panel5.TabIndex = 21
        '
        'BtnShow
        '
        Me.BtnShow.BackgroundImage = My.Resources.Resources.button_smallBlue_search
        Me.BtnShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnShow.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShow.ForeColor = System.Drawing.Color.Red
        Me.BtnShow.Location = New System.Drawing.Point(1, 1)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(75, 36)
        Me.BtnShow.TabIndex = 2
        Me.BtnShow.Text = "Show"
        Me.BtnShow.UseVisualStyleBackColor = True
        '
        'DTPOrderDate
        '
        Me.DTPOrderDate.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPOrderDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPOrderDate.Location = New System.Drawing.Point(387, 29)
        Me.DTPOrderDate.Name = "DTPOrderDate"
        Me.DTPOrderDate.Size = New System.Drawing.Size(111, 26)
        Me.DTPOrderDate.TabIndex = 0
        '
        'TxtOrderNo
        '
        Me.TxtOrderNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOrderNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOrderNo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrderNo.Location = New System.Drawing.Point(589, 29)
        Me.TxtOrderNo.MaxLength = 5
        Me.TxtOrderNo.Name = "TxtOrderNo"
        Me.TxtOrderNo.Size = New System.Drawing.Size(144, 26)
        Me.TxtOrderNo.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(292, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 19)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Order Date:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(506, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 19)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Order No."
        '
        'GrbPrepare
        '
        Me.GrbPrepare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbPrepare.Controls.Add(Me.CmbFitterName)
        Me.GrbPrepare.Controls.Add(Me.Label2)
        Me.GrbPrepare.Controls.Add(Me.DataGridView3)
        Me.GrbPrepare.Controls.Add(Me.BtnPrepare)
        Me.GrbPrepare.Controls.Add(Me.DTPOrderDatePrepare)
        Me.GrbPrepare.Controls.Add(Me.TxtOrderNoPrepare)
        Me.GrbPrepare.Controls.Add(Me.Label7)
        Me.GrbPrepare.Controls.Add(Me.Label6)
        Me.GrbPrepare.Controls.Add(Me.LblFitterCode)
        Me.GrbPrepare.Enabled = False
        Me.GrbPrepare.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbPrepare.Location = New System.Drawing.Point(6, 500)
        Me.GrbPrepare.Name = "GrbPrepare"
        Me.GrbPrepare.Size = New System.Drawing.Size(899, 82)
        Me.GrbPrepare.TabIndex = 22
        Me.GrbPrepare.TabStop = False
        '
        'CmbFitterName
        '
        Me.CmbFitterName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbFitterName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFitterName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFitterName.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFitterName.FormattingEnabled = True
        Me.CmbFitterName.Location = New System.Drawing.Point(607, 12)
        Me.CmbFitterName.Name = "CmbFitterName"
        Me.CmbFitterName.Size = New System.Drawing.Size(192, 23)
        Me.CmbFitterName.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cooper Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(387, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 19)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Fitter Code|Name:"
        '
        'DataGridView3
        '
        Me.DataGridView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.ColumnHeadersVisible = False
        Me.DataGridView3.Location = New System.Drawing.Point(3, 38)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DataGridView3.Size = New System.Drawing.Size(893, 40)
        Me.DataGridView3.TabIndex = 34
        Me.DataGridView3.TabStop = False
        '
        'BtnPrepare
        '
        Me.BtnPrepare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPrepare.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrepare.ForeColor = System.Drawing.Color.Black
        Me.BtnPrepare.Location = New System.Drawing.Point(799, 11)
        Me.BtnPrepare.Name = "BtnPrepare"
        Me.BtnPrepare.Size = New System.Drawing.Size(94, 26)
        Me.BtnPrepare.TabIndex = 7
        Me.BtnPrepare.Text = "Prepare"
        Me.BtnPrepare.UseVisualStyleBackColor = True
        '
        'DTPOrderDatePrepare
        '
        Me.DTPOrderDatePrepare.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPOrderDatePrepare.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPOrderDatePrepare.Location = New System.Drawing.Point(103, 13)
        Me.DTPOrderDatePrepare.Name = "DTPOrderDatePrepare"
        Me.DTPOrderDatePrepare.Size = New System.Drawing.Size(105, 23)
        Me.DTPOrderDatePrepare.TabIndex = 4
        '
        'TxtOrderNoPrepare
        '
        Me.TxtOrderNoPrepare.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOrderNoPrepare.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrderNoPrepare.Location = New System.Drawing.Point(305, 13)
        Me.TxtOrderNoPrepare.MaxLength = 5
        Me.TxtOrderNoPrepare.Name = "TxtOrderNoPrepare"
        Me.TxtOrderNoPrepare.Size = New System.Drawing.Size(78, 23)
        Me.TxtOrderNoPrepare.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Cooper Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(212, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 19)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Order No.:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cooper Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(1, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 19)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Order Date:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(907, 28)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Manufacture Status"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFitterCode
        '
        Me.LblFitterCode.Location = New System.Drawing.Point(545, 14)
        Me.LblFitterCode.Name = "LblFitterCode"
        Me.LblFitterCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblFitterCode.Size = New System.Drawing.Size(64, 21)
        Me.LblFitterCode.TabIndex = 36
        Me.LblFitterCode.Text = "-"
        '
        'OrderStatus
        '
        Me.AcceptButton = Me.BtnShow
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(917, 619)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "OrderStatus"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GrbPrepare.ResumeLayout(False)
        Me.GrbPrepare.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnPrepare As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTPOrderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents BtnShow As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GrbPrepare As System.Windows.Forms.GroupBox
    Friend WithEvents DTPOrderDatePrepare As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtOrderNoPrepare As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Total As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblPrepared As System.Windows.Forms.Label
    Friend WithEvents LblUnprepared As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbFitterName As System.Windows.Forms.ComboBox
    Friend WithEvents LblFitterCode As System.Windows.Forms.Label
End Class
