''' <summary>
''' The NPCB site account: NPCBWebPanel reads the user ID and password from the first two lines
''' of C:\Windows\NPCB\NPCB.txt and types them into the site's login page.
''' </summary>
Public Class NPCBAccountSetting
    Const NPCBFile As String = "C:\Windows\NPCB\NPCB.txt"

    Private Sub NPCBAccountSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IO.File.Exists(NPCBFile) Then
            Dim Lines() As String = IO.File.ReadAllLines(NPCBFile)
            If Lines.Length > 0 Then TxtUserID.Text = Lines(0)
            If Lines.Length > 1 Then TxtPassword.Text = Lines(1)
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If TxtUserID.Text.Trim = "" Or TxtPassword.Text = "" Then
            MessageBox.Show("Blank User ID or Password not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        End If
        ' The separator swap is a no-op on Windows; elsewhere it makes the folder the path maps to.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(NPCBFile.Replace("\", IO.Path.DirectorySeparatorChar)))
        IO.File.WriteAllLines(NPCBFile, {TxtUserID.Text.Trim, TxtPassword.Text})
        MessageBox.Show("NPCB account has been saved !", "Saved !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
