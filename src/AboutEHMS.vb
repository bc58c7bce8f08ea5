''' <summary>
''' Shows the running application's assembly version, prefixed "Version: ", in a label when the form
''' loads, and closes when OK is clicked.
''' </summary>
Public Class AboutEHMS

    Private Sub AboutEHMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblVersion.Text = "Version: " & My.Application.Info.Version.ToString
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub

End Class
