<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckAadharStatus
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
        Me.AadharStatusBrowser = New System.Windows.Forms.WebBrowser()
        Me.TSMIProcessing = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMITxtURL = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TSMIConnect = New System.Windows.Forms.ToolStripButton()
        Me.TSMIHome = New System.Windows.Forms.ToolStripButton()
        Me.TSMIBack = New System.Windows.Forms.ToolStripButton()
        Me.TSMIForward = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIRefresh = New System.Windows.Forms.ToolStripButton()
        Me.TSMIStop = New System.Windows.Forms.ToolStripButton()
        Me.TSMIAddNewRecord = New System.Windows.Forms.ToolStripButton()
        Me.TEMIClose = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'AadharStatusBrowser
        '
        Me.AadharStatusBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AadharStatusBrowser.Location = New System.Drawing.Point(0, 25)
        Me.AadharStatusBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.AadharStatusBrowser.Name = "AadharStatusBrowser"
        Me.AadharStatusBrowser.Size = New System.Drawing.Size(915, 554)
        Me.AadharStatusBrowser.TabIndex = 15
        '
        'TSMIProcessing
        '
        Me.TSMIProcessing.ForeColor = System.Drawing.Color.Red
        Me.TSMIProcessing.Name = "TSMIProcessing"
        Me.TSMIProcessing.Size = New System.Drawing.Size(76, 22)
        Me.TSMIProcessing.Text = "Processing..."
        Me.TSMIProcessing.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'TSMITxtURL
        '
        Me.TSMITxtURL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TSMITxtURL.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMITxtURL.Name = "TSMITxtURL"
        Me.TSMITxtURL.ReadOnly = True
        Me.TSMITxtURL.Size = New System.Drawing.Size(200, 25)
        Me.TSMITxtURL.ToolTipText = "Enter URL here and then press Enter Key"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip
        '
        Me.ToolStrip.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIConnect, Me.ToolStripSeparator3, Me.TSMIHome, Me.ToolStripSeparator2, Me.TSMIBack, Me.ToolStripSeparator4, Me.TSMIForward, Me.ToolStripSeparator5, Me.TSMIRefresh, Me.ToolStripSeparator1, Me.TSMIStop, Me.ToolStripSeparator8, Me.TSMITxtURL, Me.ToolStripSeparator6, Me.TSMIAddNewRecord, Me.ToolStripSeparator7, Me.TSMIProcessing, Me.TEMIClose})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(915, 25)
        Me.ToolStrip.TabIndex = 14
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TSMIConnect
        '
        Me.TSMIConnect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIConnect.Image = My.Resources.Resources.Web
        Me.TSMIConnect.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSMIConnect.Name = "TSMIConnect"
        Me.TSMIConnect.Size = New System.Drawing.Size(23, 22)
        Me.TSMIConnect.ToolTipText = "Connect To NPCB website ..."
        '
        'TSMIHome
        '
        Me.TSMIHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIHome.Image = My.Resources.Resources.home1
        Me.TSMIHome.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSMIHome.Name = "TSMIHome"
        Me.TSMIHome.Size = New System.Drawing.Size(23, 22)
        Me.TSMIHome.ToolTipText = "go Home page of NPCB"
        '
        'TSMIBack
        '
        Me.TSMIBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIBack.Image = My.Resources.Resources.Back
        Me.TSMIBack.ImageTransparentColor = System.Drawing.Color.Black
        Me.TSMIBack.Name = "TSMIBack"
        Me.TSMIBack.Size = New System.Drawing.Size(23, 22)
        Me.TSMIBack.ToolTipText = "Back"
        '
        'TSMIForward
        '
        Me.TSMIForward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIForward.Image = My.Resources.Resources.forward
        Me.TSMIForward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMIForward.Name = "TSMIForward"
        Me.TSMIForward.Size = New System.Drawing.Size(23, 22)
        Me.TSMIForward.ToolTipText = "Forward"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'TSMIRefresh
        '
        Me.TSMIRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIRefresh.Image = My.Resources.Resources.refresh
        Me.TSMIRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMIRefresh.Name = "TSMIRefresh"
        Me.TSMIRefresh.Size = New System.Drawing.Size(23, 22)
        Me.TSMIRefresh.Text = "Refresh"
        '
        'TSMIStop
        '
        Me.TSMIStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIStop.Image = My.Resources.Resources.Delete
        Me.TSMIStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMIStop.Name = "TSMIStop"
        Me.TSMIStop.Size = New System.Drawing.Size(23, 22)
        Me.TSMIStop.Text = "Stop"
        '
        'TSMIAddNewRecord
        '
        Me.TSMIAddNewRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSMIAddNewRecord.Image = My.Resources.Resources.plus
        Me.TSMIAddNewRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSMIAddNewRecord.Name = "TSMIAddNewRecord"
        Me.TSMIAddNewRecord.Size = New System.Drawing.Size(23, 22)
        Me.TSMIAddNewRecord.ToolTipText = "Add New Record"
        '
        'TEMIClose
        '
        Me.TEMIClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TEMIClose.Image = My.Resources.Resources.Close
        Me.TEMIClose.ImageTransparentColor = System.Drawing.Color.Black
        Me.TEMIClose.Name = "TEMIClose"
        Me.TEMIClose.Size = New System.Drawing.Size(57, 22)
        Me.TEMIClose.Text = "Close"
        Me.TEMIClose.ToolTipText = "Close"
        '
        'CheckAadharStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(915, 579)
        Me.Controls.Add(Me.AadharStatusBrowser)
        Me.Controls.Add(Me.ToolStrip)
        Me.Name = "CheckAadharStatus"
        Me.Text = "CheckAadharStatus"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AadharStatusBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents TSMIProcessing As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIAddNewRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMITxtURL As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEMIClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMIRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSMIForward As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIConnect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
