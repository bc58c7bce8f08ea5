''' <summary>
''' Acts as the MDI parent window. Its menu opens some panels inside it and some settings forms as
''' modal dialogs. Load sets a status-strip clock and Timer1 keeps it up to date. Logging out closes
''' the window, and closing it by any route also calls Close on Developer.
''' </summary>
Public Class MDINPCB

    Private Sub MDIEHMS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the one started by TSLogout.
        Developer.Close()
    End Sub

    Private Sub MDIEHMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TSDateTime.Text = Now.ToString()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TSDateTime.Text = Now.ToString()
    End Sub

    Private Sub MDIEHMS_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    Private Sub TSLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSLogout.Click
        Me.Close()
    End Sub

    Private Sub TSMIWebSitePanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMIWebSitePanel.Click
        NPCBWebPanel.Show()
    End Sub

    Private Sub TSMIChangeUserPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIChangeUserPassword.Click
        FormName = "MDIEHMS"
        ' Disposing the default instance first makes the next reference build a fresh form, so the
        ' dialog opens without state left from its last use.
        ChangePassword.Dispose()
        ChangePassword.ShowDialog()
    End Sub

    Private Sub TSMINPCBAccountSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMINPCBAccountSetting.Click
        NPCBAccountSetting.Dispose()
        NPCBAccountSetting.ShowDialog()
    End Sub

    Private Sub TSMINPCBEntryPanle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMINPCBEntryPanle.Click
        ' Setting MdiParent makes the panel open inside this window rather than as a separate
        ' window.
        NPCBEntryPanel.MdiParent = Me
        NPCBEntryPanel.Show()
    End Sub

    Private Sub TSMIDefaultSoftwareSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIDefaultSoftwareSetting.Click
        DefaultSoftwareSetting.Dispose()
        DefaultSoftwareSetting.ShowDialog()
    End Sub

    Private Sub TSMIDataSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIDataSheet.Click
        GenerateDataSheet.MdiParent = Me
        GenerateDataSheet.Show()
        ' Raises the sheet above other child panels if it is already open.
        GenerateDataSheet.BringToFront()
    End Sub
End Class
