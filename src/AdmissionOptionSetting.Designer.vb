<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdmissionOptionSetting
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnApply = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.RdbOPDTest = New System.Windows.Forms.RadioButton
        Me.RdbAdmission = New System.Windows.Forms.RadioButton
        Me.RdbAll = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.RdbDisable = New System.Windows.Forms.RadioButton
        Me.RdbEnable = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnApply, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnClose, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(95, 320)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(180, 39)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnApply
        '
        Me.BtnApply.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnApply.BackColor = System.Drawing.SystemColors.Control
        Me.BtnApply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnApply.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnApply.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApply.Image = My.Resources.Resources.tick
        Me.BtnApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnApply.Location = New System.Drawing.Point(3, 5)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.Size = New System.Drawing.Size(84, 28)
        Me.BtnApply.TabIndex = 1
        Me.BtnApply.Text = "&Apply"
        Me.BtnApply.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnClose.BackColor = System.Drawing.SystemColors.Control
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(93, 5)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(84, 28)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(275, 317)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RdbOPDTest)
        Me.TabPage1.Controls.Add(Me.RdbAdmission)
        Me.TabPage1.Controls.Add(Me.RdbAll)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(267, 289)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "   Charge List   "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RdbOPDTest
        '
        Me.RdbOPDTest.AutoSize = True
        Me.RdbOPDTest.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbOPDTest.Location = New System.Drawing.Point(91, 158)
        Me.RdbOPDTest.Name = "RdbOPDTest"
        Me.RdbOPDTest.Size = New System.Drawing.Size(151, 22)
        Me.RdbOPDTest.TabIndex = 3
        Me.RdbOPDTest.Text = "OPD Test Charge List"
        Me.RdbOPDTest.UseVisualStyleBackColor = True
        '
        'RdbAdmission
        '
        Me.RdbAdmission.AutoSize = True
        Me.RdbAdmission.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbAdmission.Location = New System.Drawing.Point(91, 114)
        Me.RdbAdmission.Name = "RdbAdmission"
        Me.RdbAdmission.Size = New System.Drawing.Size(161, 22)
        Me.RdbAdmission.TabIndex = 2
        Me.RdbAdmission.Text = "Admission Charge List"
        Me.RdbAdmission.UseVisualStyleBackColor = True
        '
        'RdbAll
        '
        Me.RdbAll.AutoSize = True
        Me.RdbAll.Checked = True
        Me.RdbAll.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbAll.Location = New System.Drawing.Point(91, 69)
        Me.RdbAll.Name = "RdbAll"
        Me.RdbAll.Size = New System.Drawing.Size(113, 22)
        Me.RdbAll.TabIndex = 1
        Me.RdbAll.TabStop = True
        Me.RdbAll.Text = "All Charge List"
        Me.RdbAll.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(63, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Display Charge List Option"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RdbDisable)
        Me.TabPage2.Controls.Add(Me.RdbEnable)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(267, 289)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "   Charge Head   "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'RdbDisable
        '
        Me.RdbDisable.AutoSize = True
        Me.RdbDisable.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbDisable.Location = New System.Drawing.Point(94, 126)
        Me.RdbDisable.Name = "RdbDisable"
        Me.RdbDisable.Size = New System.Drawing.Size(58, 22)
        Me.RdbDisable.TabIndex = 6
        Me.RdbDisable.Text = "False"
        Me.RdbDisable.UseVisualStyleBackColor = True
        '
        'RdbEnable
        '
        Me.RdbEnable.AutoSize = True
        Me.RdbEnable.Checked = True
        Me.RdbEnable.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbEnable.Location = New System.Drawing.Point(94, 92)
        Me.RdbEnable.Name = "RdbEnable"
        Me.RdbEnable.Size = New System.Drawing.Size(53, 22)
        Me.RdbEnable.TabIndex = 5
        Me.RdbEnable.TabStop = True
        Me.RdbEnable.Text = "True"
        Me.RdbEnable.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(38, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Enable Charge Head Option"
        '
        'AdmissionOptionSetting
        '
        Me.AcceptButton = Me.BtnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(275, 364)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AdmissionOptionSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Admission Option Setting ..."
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents RdbOPDTest As System.Windows.Forms.RadioButton
    Friend WithEvents RdbAdmission As System.Windows.Forms.RadioButton
    Friend WithEvents RdbAll As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RdbDisable As System.Windows.Forms.RadioButton
    Friend WithEvents RdbEnable As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
