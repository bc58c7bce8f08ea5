''' <summary>
''' Loads two user settings, the charge list and account-head display, into radio buttons on open,
''' and on Apply writes the choices back, saves them and closes with OK.
''' </summary>
Public Class AdmissionOptionSetting

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Close returns Yes and writes no settings, so unapplied radio changes are lost.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Dispose()
    End Sub

    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApply.Click
        ' With none of the three checked, ChargeList keeps its old value.
        If RdbAll.Checked = True Then
            My.Settings.ChargeList = "All"
        ElseIf RdbAdmission.Checked = True Then
            My.Settings.ChargeList = "Admission"
        ElseIf RdbOPDTest.Checked = True Then
            My.Settings.ChargeList = "OPD Test"
        End If
        If RdbEnable.Checked = True Then
            My.Settings.AccountHeadDisplay = True
        Else
            My.Settings.AccountHeadDisplay = False
        End If

        ' Without Save the new values last only for this run.
        My.Settings.Save()
        BtnApply.Enabled = False
        MessageBox.Show("Admission Setting Seccessfully Apply !", "Saved !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()

    End Sub

    Private Sub AdmissionOptionSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A stored value matching none of the three strings leaves the designer defaults checked.
        If My.Settings.ChargeList = "All" Then
            RdbAll.Checked = True
        ElseIf My.Settings.ChargeList = "Admission" Then
            RdbAdmission.Checked = True
        ElseIf My.Settings.ChargeList = "OPD Test" Then
            RdbOPDTest.Checked = True
        End If
        If My.Settings.AccountHeadDisplay = True Then
            RdbEnable.Checked = True
        Else
            RdbDisable.Checked = True
        End If

    End Sub

End Class
