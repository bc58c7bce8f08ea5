<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SMSServiceSetting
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
        Me.RdbOn = New System.Windows.Forms.RadioButton()
        Me.RdbOff = New System.Windows.Forms.RadioButton()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RdbOn
        '
        Me.RdbOn.AutoSize = True
        Me.RdbOn.Location = New System.Drawing.Point(30, 20)
        Me.RdbOn.Name = "RdbOn"
        Me.RdbOn.TabIndex = 0
        Me.RdbOn.Text = "SMS Service On"
        '
        'RdbOff
        '
        Me.RdbOff.AutoSize = True
        Me.RdbOff.Location = New System.Drawing.Point(30, 50)
        Me.RdbOff.Name = "RdbOff"
        Me.RdbOff.TabIndex = 1
        Me.RdbOff.Text = "SMS Service Off"
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(30, 90)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(80, 30)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "&Save"
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(120, 90)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(80, 30)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "&Close"
        '
        'SMSServiceSetting
        '
        Me.AcceptButton = Me.BtnSave
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(230, 140)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.RdbOff)
        Me.Controls.Add(Me.RdbOn)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SMSServiceSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS Service Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RdbOn As System.Windows.Forms.RadioButton
    Friend WithEvents RdbOff As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
End Class
