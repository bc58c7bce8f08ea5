<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreditCardDetailMaster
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtCreditAmount = New System.Windows.Forms.TextBox
        Me.TxtTransactionCharge = New System.Windows.Forms.TextBox
        Me.TxtNetCreditAmount = New System.Windows.Forms.TextBox
        Me.TxtTransactionID = New System.Windows.Forms.TextBox
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(60, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Credit Card Payment Detail"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Credit Amount:"
        '
        'TxtCreditAmount
        '
        Me.TxtCreditAmount.Location = New System.Drawing.Point(4, 52)
        Me.TxtCreditAmount.Name = "TxtCreditAmount"
        Me.TxtCreditAmount.ReadOnly = True
        Me.TxtCreditAmount.Size = New System.Drawing.Size(280, 26)
        Me.TxtCreditAmount.TabIndex = 2
        Me.TxtCreditAmount.TabStop = False
        Me.TxtCreditAmount.Text = "Rs. 0 only"
        Me.TxtCreditAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Transaction Charge:"
        '
        'TxtTransactionCharge
        '
        Me.TxtTransactionCharge.Location = New System.Drawing.Point(4, 102)
        Me.TxtTransactionCharge.Name = "TxtTransactionCharge"
        Me.TxtTransactionCharge.ReadOnly = True
        Me.TxtTransactionCharge.Size = New System.Drawing.Size(280, 26)
        Me.TxtTransactionCharge.TabIndex = 4
        Me.TxtTransactionCharge.TabStop = False
        Me.TxtTransactionCharge.Text = "Rs. 0 only"
        Me.TxtTransactionCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Net Credit Amount:"
        '
        'TxtNetCreditAmount
        '
        Me.TxtNetCreditAmount.Location = New System.Drawing.Point(4, 152)
        Me.TxtNetCreditAmount.Name = "TxtNetCreditAmount"
        Me.TxtNetCreditAmount.ReadOnly = True
        Me.TxtNetCreditAmount.Size = New System.Drawing.Size(280, 26)
        Me.TxtNetCreditAmount.TabIndex = 6
        Me.TxtNetCreditAmount.TabStop = False
        Me.TxtNetCreditAmount.Text = "Rs. 0 only"
        Me.TxtNetCreditAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Transaction ID:"
        '
        'TxtTransactionID
        '
        Me.TxtTransactionID.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransactionID.Location = New System.Drawing.Point(4, 202)
        Me.TxtTransactionID.Name = "TxtTransactionID"
        Me.TxtTransactionID.Size = New System.Drawing.Size(280, 26)
        Me.TxtTransactionID.TabIndex = 0
        '
        'BtnOk
        '
        Me.BtnOk.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(108, 238)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(85, 30)
        Me.BtnOk.TabIndex = 8
        Me.BtnOk.Text = "&Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(199, 238)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(85, 30)
        Me.BtnClose.TabIndex = 9
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'CreditCardDetailMaster
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(290, 276)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.TxtTransactionID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtNetCreditAmount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtTransactionCharge)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtCreditAmount)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CreditCardDetailMaster"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Credit Card Detail Master"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtCreditAmount As System.Windows.Forms.TextBox
    Friend WithEvents TxtTransactionCharge As System.Windows.Forms.TextBox
    Friend WithEvents TxtNetCreditAmount As System.Windows.Forms.TextBox
    Friend WithEvents TxtTransactionID As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
