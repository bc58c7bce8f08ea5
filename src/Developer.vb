''' <summary>
''' Startup form that, once Timer1 fires, reads the default software setting and either opens that
''' module's main window or shows the toolbar so the user can choose. Load passes the shared
''' connections to EVTELIO.ModuleClass and starts Timer1 and Timer3; Timer3 fills the progress bar
''' until Timer1 completes it. Timer2 and Timer4 only animate labels. Every module opener except
''' NPCB first calls DateValidty on its connection and closes this form if the check fails;
''' otherwise it shows the module, stops Timer2 and hides this form. The shared SQL variable holds
''' both the setting value and the server-date query.
''' </summary>
Public Class Developer
    ''' <summary>
    ''' Position in Timer2's four-colour cycle, from 0 to 3.
    ''' </summary>
    Dim I As Integer = 0
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar1.Value = 100
        ProgressBar1.Refresh()
        Timer1.Enabled = False
        Timer3.Enabled = False
        LblInit.Text = "Initilization Finish"
        Me.Cursor = Cursors.Arrow
        Timer2.Enabled = False
        ' SQL holds the setting value here and is matched exactly against five codes; any other
        ' value shows the toolbar for a manual choice.
        SQL = ReturnSoftwareSetting("[Default Software]")
        If SQL = "OMS" Then
            ' The handlers are called directly so that the automatic launch goes through the same
            ' date check and form switch as a toolbar click.
            TSMOMS_Click(New Object, New System.EventArgs)
        ElseIf SQL = "Donation" Then
            TSMDonation_Click(New Object, New System.EventArgs)
        ElseIf SQL = "EHMS" Then
            TSB_EHMS_Click(New Object, New System.EventArgs)
        ElseIf SQL = "ESMSAS" Then
            TSMEmailSMSAlert_Click(New Object, New System.EventArgs)
        ElseIf SQL = "NPCB" Then
            TSMNPCBEntryHelper_Click(New Object, New System.EventArgs)
        Else
            ToolStrip1.Enabled = True
            ToolStrip1.Visible = True
            ToolStrip1.BringToFront()
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If I = 0 Then
            I = 1
            Label1.ForeColor = Color.Gold
        ElseIf I = 1 Then
            I = 2
            Label1.ForeColor = Color.Red
        ElseIf I = 2 Then
            I = 3
            Label1.ForeColor = Color.Green
        ElseIf I = 3 Then
            I = 0
            Label1.ForeColor = Color.Blue
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Each 150 ms tick adds 4, up to the maximum that the 26th tick would pass before Timer1
        ' sets the bar to 100 and stops this timer when loading ends.
        ProgressBar1.Value = Math.Min(ProgressBar1.Maximum, ProgressBar1.Value + 4)

    End Sub

    Private Sub Developer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connections are handed over before the timers start, so they are set before any
        ' module can open.
        EVTELIO.ModuleClass.VAR_SQLCON = ConOptical
        EVTELIO.ModuleClass.SYDARA_CON = ConSydaraBen
        Timer1.Enabled = True
        Timer3.Enabled = True
        LblVersion.Text = "Ver. - " + My.Application.Info.Version.ToString
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblDataBaseSetting.LinkClicked
        ' Stopping Timer1 and Timer3 keeps the default module from launching while the database
        ' settings form is open.
        Timer1.Enabled = False
        Timer3.Enabled = False
        Me.Hide()
        DataBaseSetting.Show()
        DataBaseSetting.BringToFront()
        DataBaseSetting.BtnClose.Enabled = False
        DataBaseSetting.BtnExit.Enabled = True
    End Sub
    ''' <summary>
    ''' The next step for Timer4, starting at 2.
    ''' </summary>
    Dim J As Int16 = 2
    Dim k As Int16 = 1

    ''' <summary>
    ''' Each tick turns the current label green and enables the next one, so J=2 turns Lbl1 green
    ''' and enables Lbl2. At J=9 it turns Lbl8 green and stops, which makes a full run eight ticks.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        If J = 2 Then
            Lbl1.ForeColor = Color.Green
            Lbl2.Enabled = True
            J += 1
        ElseIf J = 3 Then
            Lbl2.ForeColor = Color.Green
            Lbl3.Enabled = True
            J += 1
        ElseIf J = 4 Then
            Lbl3.ForeColor = Color.Green
            Lbl4.Enabled = True
            J += 1
        ElseIf J = 5 Then
            Lbl4.ForeColor = Color.Green
            Lbl5.Enabled = True
            J += 1
        ElseIf J = 6 Then
            Lbl5.ForeColor = Color.Green
            Lbl6.Enabled = True
            J += 1
        ElseIf J = 7 Then
            Lbl6.ForeColor = Color.Green
            Lbl7.Enabled = True
            J += 1
        ElseIf J = 8 Then
            Lbl7.ForeColor = Color.Green
            Lbl8.Enabled = True
            J += 1
        ElseIf J = 9 Then
            Lbl8.ForeColor = Color.Green
            Timer4.Enabled = False
        End If

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIExit.Click
        Me.Close()
    End Sub

    Private Sub TSMOMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMOMS.Click
        ' A False result equals 0 here, so a failed check closes this form instead of opening the
        ' module.
        If DateValidty(ConOptical) = 0 Then
            Me.Close()
            Exit Sub
        End If
        OpticalMDI.Show()
        Timer2.Enabled = False
        Me.Hide()
    End Sub

    Private Sub TSMDonation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMDonation.Click
        If DateValidty(ConSydaraBen) = 0 Then
            Me.Close()
            Exit Sub
        End If
        CompanyTitle.Show()
        Timer2.Enabled = False
        Me.Hide()
    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("www.charitytrust.example")
    End Sub

    Private Sub TSB_EHMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSB_EHMS.Click
        If DateValidty(ConSNC) = 0 Then
            Me.Close()
            Exit Sub
        End If
        SoftWareCode = "EHMS"
        MDIEHMS.Show()
        Timer2.Enabled = False
        Me.Hide()
    End Sub

    Private Sub TSMEmailSMSAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMEmailSMSAlert.Click
        If DateValidty(ConSydaraBen) = 0 Then
            Me.Close()
            Exit Sub
        End If
        MDIEmailSmsSystem.Show()
        Timer2.Enabled = False
        Me.Hide()
    End Sub

    Private Sub TSMNPCBEntryHelper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMNPCBEntryHelper.Click
        SoftWareCode = "NPCB"
        MDINPCB.Show()
        Timer2.Enabled = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Returns False after showing a message when the culture's short date pattern is not exactly
    ''' dd/MM/yyyy. It also returns False when the date of the server's GETDATE() differs from the
    ''' local date. Only the day is compared, so clocks a few minutes apart on either side of
    ''' midnight still fail.
    ''' </summary>
    Function DateValidty(ByVal con As SqlClient.SqlConnection) As Boolean
        Dim TmpDate As Date
        SQL = "SELECT GETDATE()"
        Dim SysDateFormatStr As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern.ToString
        If SysDateFormatStr <> "dd/MM/yyyy" Then
            MessageBox.Show("System Date format (" & SysDateFormatStr & ") is not valid !" & vbCrLf & "only dd/MM/yyyy is allowed.", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End If
        ' SQL is set to the server-date query just before this call, which runs on the module's
        ' connection.
        TmpDate = ReturnQueryValue(con)
        If TmpDate.Date <> DateTime.Today Then
            MessageBox.Show("System Date not matching from Server Date !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End If
        SysDateFormatStr = Nothing
        Return True
    End Function

    Private Sub Developer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Hides the tray icon so it does not stay in the tray after the form closes.
        NotifyIcoSoftwareInfo.Visible = False
    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click

    End Sub
End Class
