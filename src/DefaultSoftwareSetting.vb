''' <summary>
''' Shows which program is stored as the default and lets the user change it: on load, the saved
''' "[Default Software]" code checks the matching radio button, and Apply writes the code for the
''' checked button back under that section. Both directions use the same five codes, so whatever
''' Apply saves is reselected on the next load.
''' </summary>
Public Class DefaultSoftwareSetting

    Private Sub DefaultSoftwareSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SQL = ReturnSoftwareSetting("[Default Software]")

        ' Any stored value other than the five known codes, including an empty one, falls through
        ' to the None button.
        If SQL = "OMS" Then
            RDBOMS.Checked = True
        ElseIf SQL = "Donation" Then
            RDBDonation.Checked = True
        ElseIf SQL = "EHMS" Then
            RDBEHMS.Checked = True
        ElseIf SQL = "ESMSAS" Then
            RdbEmailAndSMSAlerSystem.Checked = True
        ElseIf SQL = "NPCB" Then
            RdbNPCBEntryHelper.Checked = True
        Else
            RDBNone.Checked = True
        End If

    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        MyBase.Dispose()
    End Sub

    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApply.Click

        Dim Temp() As String

        ' The Else branch saves "None" when no other button is checked, which matches the load
        ' fallback.
        If RDBOMS.Checked Then
            Temp = {"SoftwareCode", "OMS"}
        ElseIf RDBDonation.Checked Then
            Temp = {"SoftwareCode", "Donation"}
        ElseIf RDBEHMS.Checked Then
            Temp = {"SoftwareCode", "EHMS"}
        ElseIf RdbEmailAndSMSAlerSystem.Checked Then
            Temp = {"SoftwareCode", "ESMSAS"}
        ElseIf RdbNPCBEntryHelper.Checked Then
            Temp = {"SoftwareCode", "NPCB"}
        Else
            Temp = {"SoftwareCode", "None"}
        End If

        SaveSoftwareSetting(My.Settings.SettingsLocation, "[Default Software]", Temp)

        ' After saving, Apply is disabled and the confirmation message is shown, so the same
        ' choice cannot be saved twice without reopening the form.
        BtnApply.Enabled = False
        GPBMessage.Visible = True
        BtnClose.Focus()

        Erase Temp

    End Sub

End Class
