<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrinterSettingOption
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnBrowsSettingDestination = New System.Windows.Forms.Button()
        Me.TxtSettingDestination = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblEyePatientRegistrationExample = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnApply = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.DGVPrinterDetail = New System.Windows.Forms.DataGridView()
        Me.ColPrintingModule = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCmbPrinterPort = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColPrinterPortValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DGVPrinterDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnBrowsSettingDestination
        '
        Me.BtnBrowsSettingDestination.Location = New System.Drawing.Point(634, 181)
        Me.BtnBrowsSettingDestination.Name = "BtnBrowsSettingDestination"
        Me.BtnBrowsSettingDestination.Size = New System.Drawing.Size(28, 28)
        Me.BtnBrowsSettingDestination.TabIndex = 16
        Me.BtnBrowsSettingDestination.Text = "..."
        Me.ToolTip1.SetToolTip(Me.BtnBrowsSettingDestination, "Brows setting destination")
        Me.BtnBrowsSettingDestination.UseVisualStyleBackColor = True
        '
        'TxtSettingDestination
        '
        Me.TxtSettingDestination.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSettingDestination.Location = New System.Drawing.Point(282, 182)
        Me.TxtSettingDestination.MaxLength = 500
        Me.TxtSettingDestination.Name = "TxtSettingDestination"
        Me.TxtSettingDestination.Size = New System.Drawing.Size(352, 26)
        Me.TxtSettingDestination.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(177, 18)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "[Enter Setting Destination] :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblEyePatientRegistrationExample
        '
        Me.LblEyePatientRegistrationExample.AutoSize = True
        Me.LblEyePatientRegistrationExample.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEyePatientRegistrationExample.Location = New System.Drawing.Point(-1, 221)
        Me.LblEyePatientRegistrationExample.Name = "LblEyePatientRegistrationExample"
        Me.LblEyePatientRegistrationExample.Size = New System.Drawing.Size(399, 15)
        Me.LblEyePatientRegistrationExample.TabIndex = 5
        Me.LblEyePatientRegistrationExample.Text = "Ex. for LPT Port: LPT1, Ex. for USB Port:(\\IP Address\Printer Share Name)"
        '
        'BtnClose
        '
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClose.Location = New System.Drawing.Point(565, 214)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(96, 29)
        Me.BtnClose.TabIndex = 18
        Me.BtnClose.Text = "&Close"
        Me.ToolTip1.SetToolTip(Me.BtnClose, "Close Setting !")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnApply
        '
        Me.BtnApply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnApply.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApply.Image = My.Resources.Resources.tick
        Me.BtnApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnApply.Location = New System.Drawing.Point(470, 214)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.Size = New System.Drawing.Size(96, 29)
        Me.BtnApply.TabIndex = 17
        Me.BtnApply.Text = "&Apply"
        Me.ToolTip1.SetToolTip(Me.BtnApply, "Apply Setting !")
        Me.BtnApply.UseVisualStyleBackColor = True
        '
        'DGVPrinterDetail
        '
        Me.DGVPrinterDetail.AllowUserToAddRows = False
        Me.DGVPrinterDetail.AllowUserToDeleteRows = False
        Me.DGVPrinterDetail.AllowUserToOrderColumns = True
        Me.DGVPrinterDetail.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPrinterDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVPrinterDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPrinterDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColPrintingModule, Me.ColCmbPrinterPort, Me.ColPrinterPortValue})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPrinterDetail.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGVPrinterDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.DGVPrinterDetail.GridColor = System.Drawing.Color.Gray
        Me.DGVPrinterDetail.Location = New System.Drawing.Point(0, 0)
        Me.DGVPrinterDetail.Name = "DGVPrinterDetail"
        Me.DGVPrinterDetail.RowHeadersVisible = False
        Me.DGVPrinterDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPrinterDetail.Size = New System.Drawing.Size(662, 181)
        Me.DGVPrinterDetail.TabIndex = 0
        '
        'ColPrintingModule
        '
        Me.ColPrintingModule.HeaderText = "Printing Module"
        Me.ColPrintingModule.Name = "ColPrintingModule"
        Me.ColPrintingModule.ReadOnly = True
        Me.ColPrintingModule.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColPrintingModule.Width = 280
        '
        'ColCmbPrinterPort
        '
        Me.ColCmbPrinterPort.HeaderText = "Printer Port"
        Me.ColCmbPrinterPort.Items.AddRange(New Object() {"", "LPT", "USB"})
        Me.ColCmbPrinterPort.Name = "ColCmbPrinterPort"
        '
        'ColPrinterPortValue
        '
        Me.ColPrinterPortValue.HeaderText = "Printer Port Value"
        Me.ColPrinterPortValue.Name = "ColPrinterPortValue"
        Me.ColPrinterPortValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPrinterPortValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColPrinterPortValue.Width = 250
        '
        'PrinterSettingOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(662, 243)
        Me.Controls.Add(Me.DGVPrinterDetail)
        Me.Controls.Add(Me.BtnBrowsSettingDestination)
        Me.Controls.Add(Me.LblEyePatientRegistrationExample)
        Me.Controls.Add(Me.TxtSettingDestination)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnApply)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrinterSettingOption"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Printer Setting"
        CType(Me.DGVPrinterDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents LblEyePatientRegistrationExample As System.Windows.Forms.Label
    Friend WithEvents TxtSettingDestination As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnBrowsSettingDestination As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents DGVPrinterDetail As System.Windows.Forms.DataGridView
    Friend WithEvents ColPrintingModule As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCmbPrinterPort As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColPrinterPortValue As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
