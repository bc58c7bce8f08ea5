' Lets the user point the program at a SQL Server by entering a server name and choosing either
' SQL login or Windows authentication. BtnConnect_Click tests a bare server connection, and only
' if it opens does it write four connection strings into My.Settings and save them.
' GetDataSourceName reads the saved OpticalCon back into LblServer, both on load and after each
' save, so the label shows the stored setting rather than the text box. Connect is enabled only
' while the server name is non-empty, which is checked on load and whenever the text box loses
' focus.
Imports System.Data.SqlClient
Public Class DataBaseSetting

    ''' <summary>
    ''' This check runs before any Leave event, so a blank server box starts with Connect disabled.
    ''' </summary>
    Private Sub BackUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TxtServerName.Text = "" Then
            BtnConnect.Enabled = False
        Else
            BtnConnect.Enabled = True
        End If

        GetDataSourceName()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
        Developer.Close()
    End Sub

    Private Sub ChkServerAuthentication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkServerAuthentication.CheckedChanged
        ' The login fields are editable only for server authentication, and BtnConnect_Click
        ' ignores them whenever the box is unchecked.
        If ChkServerAuthentication.Checked = True Then
            TxtUserName.Enabled = True
            TxtPassword.Enabled = True
        Else
            TxtUserName.Enabled = False
            TxtPassword.Enabled = False
        End If
    End Sub

    Private Sub CmbServerName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TxtServerName.Text = "" Then
            BtnConnect.Enabled = False
        Else
            BtnConnect.Enabled = True
        End If
    End Sub
    Private Sub BtnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConnect.Click
        Dim objCon As SqlConnection
        ' The test string names no Initial Catalog, so a successful open proves only that the
        ' server and login are reachable, not that the four catalogs written below exist.
        If ChkServerAuthentication.Checked = True Then
            objCon = New SqlClient.SqlConnection("Data Source=" & TxtServerName.Text & ";User ID=" & TxtUserName.Text & ";Password=" & TxtPassword.Text)
        Else
            objCon = New SqlClient.SqlConnection("Data Source=" & TxtServerName.Text & ";Integrated Security=True")
        End If

        Try
            objCon.Open()
            ' Settings are written only after Open succeeds; a failure jumps to the Catch and
            ' leaves the previously saved strings unchanged.
            objCon.Close()
            If ChkServerAuthentication.Checked = True Then
                My.Settings.OpticalCon = "Data Source=" & TxtServerName.Text & ";Initial Catalog=optical;User ID=" & TxtUserName.Text & ";Password=" & TxtPassword.Text
                My.Settings.SydaraCon = "Data Source=" & TxtServerName.Text & ";Initial Catalog=SYDARA_BEN;User ID=" & TxtUserName.Text & ";Password=" & TxtPassword.Text
                My.Settings.SNCCon = "Data Source=" & TxtServerName.Text & ";Initial Catalog=SNC;User ID=" & TxtUserName.Text & ";Password=" & TxtPassword.Text
                My.Settings.CASCon = "Data Source=" & TxtServerName.Text & ";Initial Catalog=CAS;User ID=" & TxtUserName.Text & ";Password=" & TxtPassword.Text
            Else
                My.Settings.OpticalCon = "Data Source=" & TxtServerName.Text & ";Initial Catalog=optical;Integrated Security=True"
                My.Settings.SydaraCon = "Data Source=" & TxtServerName.Text & ";Initial Catalog=SYDARA_BEN;Integrated Security=True"
                My.Settings.SNCCon = "Data Source=" & TxtServerName.Text & ";Initial Catalog=SNC;Integrated Security=True"
                My.Settings.CASCon = "Data Source=" & TxtServerName.Text & ";Initial Catalog=CAS;Integrated Security=True"
            End If
            My.Settings.Save()
            GetDataSourceName()
            MessageBox.Show("DataBase Setting Successfully Saved !", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Developer.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the text before the first semicolon of OpticalCon: "Data Source=SRV1;Initial
    ''' Catalog=optical;..." gives "Data Source=SRV1". Without a semicolon the whole string is
    ''' shown, and an empty setting gives an empty label.
    ''' </summary>
    Private Sub GetDataSourceName()
        Dim i As Int16
        Dim strServerName As String = ""
        For i = 0 To My.Settings.OpticalCon.Length - 1
            If My.Settings.OpticalCon.Substring(i, 1) = ";" Then
                LblServer.Text = strServerName
                Exit Sub
            Else
                strServerName = strServerName & My.Settings.OpticalCon.Substring(i, 1)
            End If
        Next
        LblServer.Text = strServerName
    End Sub

    Private Sub TxtServerName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtServerName.Leave
        If TxtServerName.Text = "" Then
            BtnConnect.Enabled = False
        Else
            BtnConnect.Enabled = True
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

End Class
