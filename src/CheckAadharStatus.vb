' Hosts an embedded browser on a fixed verification page, with toolbar items that navigate,
' refresh, go back or forward, stop and close. On load, a probe request decides whether to
' navigate or show an error box. Navigating shows the processing indicator, and DocumentCompleted
' or Stop hides it. Each status-text change injects a script that silences page dialogs, and each
' completed document tries to focus the element with id "uid".
Imports System.Windows.Forms.WebBrowser
Imports System.IO
Imports System.Windows.Forms.HtmlDocument
Public Class CheckAadharStatus
    Private Sub TEMIClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEMIClose.Click
        Me.Close()

    End Sub

    Private Sub TSMIHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIHome.Click
        AadharStatusBrowser.Navigate("https://resident.uidai.gov.in/aadhaarverification")
    End Sub

    Private Sub TSMIRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIRefresh.Click
        AadharStatusBrowser.Refresh() 'referesh page
    End Sub

    Private Sub TSMIBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIBack.Click
        AadharStatusBrowser.GoBack() 'goes back 
    End Sub

    Private Sub TSMIForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIForward.Click
        AadharStatusBrowser.GoForward() 'goes forward
    End Sub

    Private Sub TSMIConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIConnect.Click
        ' Unlike Load, this navigates without first running the connectivity probe.
        AadharStatusBrowser.Navigate("https://resident.uidai.gov.in/aadhaarverification")

    End Sub

    Private Sub TSMIStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIStop.Click
        AadharStatusBrowser.Stop() 'stop loading page
        ' Hides the indicator that Navigating made visible.
        TSMIProcessing.Visible = False
    End Sub

    Private Sub ToolStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip.ItemClicked

    End Sub
    Private Sub CheckAadharStatus_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The probe is synchronous, so the form waits until it returns or fails; on failure the
        ' browser is left without any page.
        If Me.IsConnectionAvailable Then
            Me.AadharStatusBrowser.Navigate("https://resident.uidai.gov.in/aadhaarverification")
        Else

            MessageBox.Show("There is no Internet connection", "Check Internet Connection!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub AadharStatusBrowser_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles AadharStatusBrowser.DocumentCompleted
        If AadharStatusBrowser.Document IsNot Nothing Then
            ' Focus is given only when a document exists and contains an element with id "uid";
            ' otherwise nothing happens.
            Dim uidElement As HtmlElement = AadharStatusBrowser.Document.GetElementById("uid")
            If uidElement IsNot Nothing Then
                uidElement.Focus()
            End If
        End If

        TSMIProcessing.Visible = False
    End Sub

    Private Sub AadharStatusBrowser_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles AadharStatusBrowser.Navigating
        TSMIProcessing.Visible = True
    End Sub

    Private Sub AadharStatusBrowser_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles AadharStatusBrowser.Navigated
        ' Keeps the toolbar address box in step with the page actually reached, including after
        ' back, forward and redirects.
        TSMITxtURL.Text = AadharStatusBrowser.Url.ToString
    End Sub

    Private Sub AadharStatusBrowser_StatusTextChanged(sender As Object, e As System.EventArgs) Handles AadharStatusBrowser.StatusTextChanged
        ' Any failure, such as a missing document or a page without a head, silently moves on to
        ' the next statement. The script is appended on every status change, so one page can
        ' collect several copies.
        On Error Resume Next
        Dim head As HtmlElement = AadharStatusBrowser.Document.GetElementsByTagName("head")(0)
        Dim scriptEl As HtmlElement = AadharStatusBrowser.Document.CreateElement("script")
        scriptEl.SetAttribute("type", "text/javascript")

        ' After injection, page calls to alert or confirm do nothing, and confirm returns
        ' undefined, which page scripts treat as false.
        Dim s As String = "window.alert = function () { }; window.confirm=function () { }; " 'disables dialog boxes
        scriptEl.SetAttribute("text", s)
        head.AppendChild(scriptEl)
    End Sub

    Private Sub CheckAadharStatus_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Public Function IsConnectionAvailable() As Boolean
        Dim objUrl As New System.Uri("http://www.youtube.com")
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            ' Any exception from GetResponse, such as a timeout or name lookup failure, gives
            ' False. A successful response is closed at once to release the connection.
            objResp = objWebReq.GetResponse
            objResp.Close()
            objResp = Nothing
            Return True
        Catch ex As Exception
            objResp = Nothing
            objWebReq = Nothing
            Return False
        End Try
    End Function

End Class
