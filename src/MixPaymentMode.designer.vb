<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MixPaymentMode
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnContinue = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.NudAmount2 = New System.Windows.Forms.NumericUpDown()
        Me.NudAmount1 = New System.Windows.Forms.NumericUpDown()
        Me.CmbPaymentMode2 = New System.Windows.Forms.ComboBox()
        Me.CmbPaymentMode1 = New System.Windows.Forms.ComboBox()
        Me.TxtMixNetAmount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.NudAmount2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudAmount1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnContinue)
        Me.GroupBox1.Controls.Add(Me.BtnClose)
        Me.GroupBox1.Controls.Add(Me.BtnOk)
        Me.GroupBox1.Controls.Add(Me.NudAmount2)
        Me.GroupBox1.Controls.Add(Me.NudAmount1)
        Me.GroupBox1.Controls.Add(Me.CmbPaymentMode2)
        Me.GroupBox1.Controls.Add(Me.CmbPaymentMode1)
        Me.GroupBox1.Controls.Add(Me.TxtMixNetAmount)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(611, 163)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'BtnContinue
        '
        Me.BtnContinue.Location = New System.Drawing.Point(192, 134)
        Me.BtnContinue.Name = "BtnContinue"
        Me.BtnContinue.Size = New System.Drawing.Size(96, 26)
        Me.BtnContinue.TabIndex = 2
        Me.BtnContinue.Text = "->>"
        Me.ToolTip1.SetToolTip(Me.BtnContinue, "Continue...")
        Me.BtnContinue.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(511, 134)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(96, 26)
        Me.BtnClose.TabIndex = 6
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(416, 134)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(96, 26)
        Me.BtnOk.TabIndex = 5
        Me.BtnOk.Text = "->>"
        Me.ToolTip1.SetToolTip(Me.BtnOk, "Continue...")
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'NudAmount2
        '
        Me.NudAmount2.Location = New System.Drawing.Point(416, 91)
        Me.NudAmount2.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NudAmount2.Name = "NudAmount2"
        Me.NudAmount2.ReadOnly = True
        Me.NudAmount2.Size = New System.Drawing.Size(191, 27)
        Me.NudAmount2.TabIndex = 4
        Me.NudAmount2.TabStop = False
        Me.NudAmount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NudAmount1
        '
        Me.NudAmount1.Location = New System.Drawing.Point(416, 56)
        Me.NudAmount1.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NudAmount1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NudAmount1.Name = "NudAmount1"
        Me.NudAmount1.Size = New System.Drawing.Size(191, 27)
        Me.NudAmount1.TabIndex = 3
        Me.NudAmount1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NudAmount1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CmbPaymentMode2
        '
        Me.CmbPaymentMode2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPaymentMode2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPaymentMode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaymentMode2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPaymentMode2.FormattingEnabled = True
        Me.CmbPaymentMode2.Location = New System.Drawing.Point(103, 91)
        Me.CmbPaymentMode2.Name = "CmbPaymentMode2"
        Me.CmbPaymentMode2.Size = New System.Drawing.Size(185, 26)
        Me.CmbPaymentMode2.TabIndex = 1
        '
        'CmbPaymentMode1
        '
        Me.CmbPaymentMode1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CmbPaymentMode1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPaymentMode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaymentMode1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPaymentMode1.FormattingEnabled = True
        Me.CmbPaymentMode1.Location = New System.Drawing.Point(103, 56)
        Me.CmbPaymentMode1.Name = "CmbPaymentMode1"
        Me.CmbPaymentMode1.Size = New System.Drawing.Size(185, 26)
        Me.CmbPaymentMode1.TabIndex = 0
        '
        'TxtMixNetAmount
        '
        Me.TxtMixNetAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMixNetAmount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMixNetAmount.ForeColor = System.Drawing.Color.Blue
        Me.TxtMixNetAmount.Location = New System.Drawing.Point(416, 20)
        Me.TxtMixNetAmount.Name = "TxtMixNetAmount"
        Me.TxtMixNetAmount.ReadOnly = True
        Me.TxtMixNetAmount.Size = New System.Drawing.Size(191, 27)
        Me.TxtMixNetAmount.TabIndex = 3
        Me.TxtMixNetAmount.TabStop = False
        Me.TxtMixNetAmount.Text = "0"
        Me.TxtMixNetAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "IInd Pay Mode:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Ist Pay Mode:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(287, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 19)
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "IInd Mode Amount:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(287, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 19)
        Me.Label4.TabIndex = 110
        Me.Label4.Text = "Ist Mode Amount:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(287, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Net Amount:"
        '
        'MixPaymentMode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(630, 168)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MixPaymentMode"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mix Payment Mode"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NudAmount2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudAmount1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtMixNetAmount As System.Windows.Forms.TextBox
    Friend WithEvents CmbPaymentMode2 As System.Windows.Forms.ComboBox
    Friend WithEvents CmbPaymentMode1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NudAmount1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NudAmount2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnContinue As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
