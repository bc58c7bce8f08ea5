<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintingSlip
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintingSlip))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnClear = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnExecute = New System.Windows.Forms.Button
        Me.GrbReceiptNo = New System.Windows.Forms.GroupBox
        Me.DTPDeliveryDate = New System.Windows.Forms.DateTimePicker
        Me.TxtReceiptNoTo = New System.Windows.Forms.TextBox
        Me.TxtReceiptNoFrom = New System.Windows.Forms.TextBox
        Me.GrbDate = New System.Windows.Forms.GroupBox
        Me.DTP1 = New System.Windows.Forms.DateTimePicker
        Me.DTP2 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RdbReceiptNo = New System.Windows.Forms.RadioButton
        Me.RdbDate = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DGVPrintSlip = New System.Windows.Forms.DataGridView
        Me.GroupBox1.SuspendLayout()
        Me.GrbReceiptNo.SuspendLayout()
        Me.GrbDate.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DGVPrintSlip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.PanelBG
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnClear)
        Me.GroupBox1.Controls.Add(Me.BtnPrint)
        Me.GroupBox1.Controls.Add(Me.BtnExecute)
        Me.GroupBox1.Controls.Add(Me.GrbReceiptNo)
        Me.GroupBox1.Controls.Add(Me.GrbDate)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 451)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(848, 43)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImage = My.Resources.Resources.BlackButton
        Me.BtnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.White
        Me.BtnClose.Location = New System.Drawing.Point(775, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(68, 30)
        Me.BtnClose.TabIndex = 9
        Me.BtnClose.Text = "Cl&ose"
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close Window")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        Me.BtnClear.BackgroundImage = My.Resources.Resources.BlackButton
        Me.BtnClear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.ForeColor = System.Drawing.Color.White
        Me.BtnClear.Location = New System.Drawing.Point(708, 10)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(68, 30)
        Me.BtnClear.TabIndex = 8
        Me.BtnClear.Text = "&Clear"
        Me.ToolTip1.SetToolTip(Me.BtnClear, "Clear")
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.BackgroundImage = My.Resources.Resources.BlackButton
        Me.BtnPrint.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.ForeColor = System.Drawing.Color.White
        Me.BtnPrint.Image = My.Resources.Resources.Print
        Me.BtnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrint.Location = New System.Drawing.Point(641, 10)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(68, 30)
        Me.BtnPrint.TabIndex = 7
        Me.BtnPrint.Text = "&Print"
        Me.BtnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BtnPrint, "Print Slip")
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnExecute
        '
        Me.BtnExecute.BackgroundImage = My.Resources.Resources.BlackButton
        Me.BtnExecute.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExecute.ForeColor = System.Drawing.Color.White
        Me.BtnExecute.Location = New System.Drawing.Point(574, 10)
        Me.BtnExecute.Name = "BtnExecute"
        Me.BtnExecute.Size = New System.Drawing.Size(68, 30)
        Me.BtnExecute.TabIndex = 6
        Me.BtnExecute.Text = "&Execute"
        Me.ToolTip1.SetToolTip(Me.BtnExecute, "Show Records")
        Me.BtnExecute.UseVisualStyleBackColor = True
        '
        'GrbReceiptNo
        '
        Me.GrbReceiptNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrbReceiptNo.BackgroundImage = My.Resources.Resources.PanelBG
        Me.GrbReceiptNo.Controls.Add(Me.DTPDeliveryDate)
        Me.GrbReceiptNo.Controls.Add(Me.TxtReceiptNoTo)
        Me.GrbReceiptNo.Controls.Add(Me.TxtReceiptNoFrom)
        Me.GrbReceiptNo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbReceiptNo.Location = New System.Drawing.Point(310, 0)
        Me.GrbReceiptNo.Name = "GrbReceiptNo"
        Me.GrbReceiptNo.Size = New System.Drawing.Size(260, 43)
        Me.GrbReceiptNo.TabIndex = 2
        Me.GrbReceiptNo.TabStop = False
        Me.GrbReceiptNo.Text = "Receipt No :       To:                      Year:"
        '
        'DTPDeliveryDate
        '
        Me.DTPDeliveryDate.CustomFormat = "yyyy"
        Me.DTPDeliveryDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPDeliveryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPDeliveryDate.Location = New System.Drawing.Point(170, 15)
        Me.DTPDeliveryDate.Name = "DTPDeliveryDate"
        Me.DTPDeliveryDate.Size = New System.Drawing.Size(89, 22)
        Me.DTPDeliveryDate.TabIndex = 6
        '
        'TxtReceiptNoTo
        '
        Me.TxtReceiptNoTo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceiptNoTo.Location = New System.Drawing.Point(85, 15)
        Me.TxtReceiptNoTo.MaxLength = 10
        Me.TxtReceiptNoTo.Name = "TxtReceiptNoTo"
        Me.TxtReceiptNoTo.Size = New System.Drawing.Size(84, 22)
        Me.TxtReceiptNoTo.TabIndex = 5
        Me.TxtReceiptNoTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtReceiptNoFrom
        '
        Me.TxtReceiptNoFrom.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceiptNoFrom.Location = New System.Drawing.Point(1, 15)
        Me.TxtReceiptNoFrom.MaxLength = 10
        Me.TxtReceiptNoFrom.Name = "TxtReceiptNoFrom"
        Me.TxtReceiptNoFrom.Size = New System.Drawing.Size(84, 22)
        Me.TxtReceiptNoFrom.TabIndex = 4
        Me.TxtReceiptNoFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GrbDate
        '
        Me.GrbDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrbDate.BackgroundImage = My.Resources.Resources.PanelBG
        Me.GrbDate.Controls.Add(Me.DTP1)
        Me.GrbDate.Controls.Add(Me.DTP2)
        Me.GrbDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbDate.Location = New System.Drawing.Point(141, 0)
        Me.GrbDate.Name = "GrbDate"
        Me.GrbDate.Size = New System.Drawing.Size(169, 43)
        Me.GrbDate.TabIndex = 1
        Me.GrbDate.TabStop = False
        Me.GrbDate.Text = "Date :               To:"
        '
        'DTP1
        '
        Me.DTP1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(1, 15)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(83, 22)
        Me.DTP1.TabIndex = 2
        '
        'DTP2
        '
        Me.DTP2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(84, 15)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(83, 22)
        Me.DTP2.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = My.Resources.Resources.PanelBG
        Me.GroupBox2.Controls.Add(Me.RdbReceiptNo)
        Me.GroupBox2.Controls.Add(Me.RdbDate)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(141, 43)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Show Report By :"
        '
        'RdbReceiptNo
        '
        Me.RdbReceiptNo.AutoSize = True
        Me.RdbReceiptNo.BackgroundImage = CType(resources.GetObject("RdbReceiptNo.BackgroundImage"), System.Drawing.Image)
        Me.RdbReceiptNo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbReceiptNo.Location = New System.Drawing.Point(49, 16)
        Me.RdbReceiptNo.Name = "RdbReceiptNo"
        Me.RdbReceiptNo.Size = New System.Drawing.Size(91, 21)
        Me.RdbReceiptNo.TabIndex = 1
        Me.RdbReceiptNo.TabStop = True
        Me.RdbReceiptNo.Text = "Receipt No"
        Me.RdbReceiptNo.UseVisualStyleBackColor = True
        '
        'RdbDate
        '
        Me.RdbDate.AutoSize = True
        Me.RdbDate.BackgroundImage = CType(resources.GetObject("RdbDate.BackgroundImage"), System.Drawing.Image)
        Me.RdbDate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbDate.Location = New System.Drawing.Point(2, 16)
        Me.RdbDate.Name = "RdbDate"
        Me.RdbDate.Size = New System.Drawing.Size(53, 21)
        Me.RdbDate.TabIndex = 0
        Me.RdbDate.TabStop = True
        Me.RdbDate.Text = "Date"
        Me.RdbDate.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackgroundImage = My.Resources.Resources.PanelBG
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.DGVPrintSlip)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(848, 451)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Image = My.Resources.Resources.PanelBG
        Me.Label8.Location = New System.Drawing.Point(762, 426)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 22)
        Me.Label8.TabIndex = 20
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Image = My.Resources.Resources.PanelBG
        Me.Label6.Location = New System.Drawing.Point(631, 426)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 22)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Total  Amount :"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Image = My.Resources.Resources.PanelBG
        Me.Label7.Location = New System.Drawing.Point(412, 426)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 22)
        Me.Label7.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Image = My.Resources.Resources.PanelBG
        Me.Label2.Location = New System.Drawing.Point(198, 426)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 22)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Total Delivered Patient   :"
        '
        'DGVPrintSlip
        '
        Me.DGVPrintSlip.AllowUserToAddRows = False
        Me.DGVPrintSlip.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVPrintSlip.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGVPrintSlip.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPrintSlip.Location = New System.Drawing.Point(3, 18)
        Me.DGVPrintSlip.Name = "DGVPrintSlip"
        Me.DGVPrintSlip.RowTemplate.Height = 20
        Me.DGVPrintSlip.RowTemplate.ReadOnly = True
        Me.DGVPrintSlip.Size = New System.Drawing.Size(842, 403)
        Me.DGVPrintSlip.TabIndex = 0
        Me.DGVPrintSlip.TabStop = False
        '
        'PrintingSlip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.PanelBG
        Me.ClientSize = New System.Drawing.Size(848, 494)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "PrintingSlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PRINT DONATION SLIP"
        Me.GroupBox1.ResumeLayout(False)
        Me.GrbReceiptNo.ResumeLayout(False)
        Me.GrbReceiptNo.PerformLayout()
        Me.GrbDate.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DGVPrintSlip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RdbReceiptNo As System.Windows.Forms.RadioButton
    Friend WithEvents RdbDate As System.Windows.Forms.RadioButton
    Friend WithEvents GrbDate As System.Windows.Forms.GroupBox
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GrbReceiptNo As System.Windows.Forms.GroupBox
    Friend WithEvents TxtReceiptNoTo As System.Windows.Forms.TextBox
    Friend WithEvents TxtReceiptNoFrom As System.Windows.Forms.TextBox
    Friend WithEvents BtnExecute As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DGVPrintSlip As System.Windows.Forms.DataGridView
    Friend WithEvents DTPDeliveryDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
