''' <summary>
''' Fills a label with "Version " and the running application's assembly version on load; the Close
''' button shuts the form.
''' </summary>
Public Class AboutOMS

    Private Sub AboutOMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
