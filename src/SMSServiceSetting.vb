''' <summary>
''' Turns the donation SMS service on or off (My.Settings.SMSService): when on, Login opens
''' SendMessage for pending messages and Sydara shows the service as On.
''' </summary>
Public Class SMSServiceSetting

    Private Sub SMSServiceSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RdbOn.Checked = My.Settings.SMSService
        RdbOff.Checked = Not My.Settings.SMSService
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        My.Settings.SMSService = RdbOn.Checked
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
