''' <summary>
''' The proxy that the SMS senders go through: saved in this PC's settings file, where NetLogin
''' reads it into VarProxySetting, ProxyIP, ProxyPort, NetUserName and NetPassword.
''' </summary>
Public Class ProxySetting

    Private Sub ProxySetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NetLogin()
        ChkProxyOn.Checked = (VarProxySetting = "On")
        TxtProxyIP.Text = ProxyIP
        TxtProxyPort.Text = IIf(ProxyPort = 0, "", ProxyPort)
        TxtUserName.Text = NetUserName
        TxtPassword.Text = NetPassword
    End Sub

    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApply.Click
        If ChkProxyOn.Checked And (TxtProxyIP.Text.Trim = "" Or Val(TxtProxyPort.Text) = 0) Then
            MessageBox.Show("Enter proxy server address and port !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtProxyIP.Focus() : Exit Sub
        End If
        SaveSoftwareSetting(My.Settings.SettingsLocation, "[PROXY SETTING]", {"Proxy", IIf(ChkProxyOn.Checked, "On", "Off")})
        SaveSoftwareSetting(My.Settings.SettingsLocation, "[PROXY IP]", {"Proxy", TxtProxyIP.Text.Trim})
        SaveSoftwareSetting(My.Settings.SettingsLocation, "[PROXY PORT]", {"Proxy", TxtProxyPort.Text.Trim})
        SaveSoftwareSetting(My.Settings.SettingsLocation, "[PROXY USER NAME]", {"Proxy", TxtUserName.Text.Trim})
        SaveSoftwareSetting(My.Settings.SettingsLocation, "[PROXY PASSWORD]", {"Proxy", TxtPassword.Text})
        ' The senders read the globals, so they take the new proxy at once.
        NetLogin()
        MessageBox.Show("Setting successfully Apply !", "Saved !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
