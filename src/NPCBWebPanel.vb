Imports System.IO
''' <summary>
''' Embedded browser panel that drives a web data-entry workflow by reacting to whichever page has
''' just loaded, calling into NPCBEntryPanel's flags and button handlers, and keeping the session
''' value NPCBID for the Home and Add New Record buttons.
''' </summary>
Public Class NPCBWebPanel
    Private Sub TEMIClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEMIClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Chooses an action from the loaded page's URL; the ElseIf tests run in order, so a URL
    ''' matching several names takes only the first branch.
    ''' </summary>
    Private Sub NPCBBrowser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles NPCBBrowser.DocumentCompleted
        Dim objFileStream As FileStream            ' Declare the FileStream Object
        Dim objStreamReader As StreamReader            'Declare the StreamReader Object
        Try
            If NPCBBrowser.Url.ToString.Contains("login.asp") Then
                ' The file is optional; without it the two fields stay empty for manual entry, but
                ' focus still moves to the security code box.
                If System.IO.File.Exists("C:\Windows\NPCB\NPCB.txt") Then
                    objFileStream = New FileStream("C:\Windows\NPCB\NPCB.txt", FileMode.Open, FileAccess.Read)
                    Try
                        objStreamReader = New StreamReader(objFileStream)
                        ' The file's first line fills T1 and its second fills T2; a file with
                        ' fewer lines gives ReadLine's Nothing for the missing field.
                        NPCBBrowser.Document.GetElementById("T1").InnerText = objStreamReader.ReadLine()
                        NPCBBrowser.Document.GetElementById("T2").InnerText = objStreamReader.ReadLine()
                        objStreamReader.Close()
                    Finally
                        ' Closes the stream even when an element lookup throws; the outer Catch
                        ' then reports the error.
                        objFileStream.Close()
                    End Try
                End If
                NPCBBrowser.Document.GetElementById("securitycode").Focus()
            ElseIf NPCBBrowser.Url.ToString.Contains("blind.asp") Then
                MDINPCB.BringToFront()
                ' Auto-upload runs only when the selected grid row's UPLOAD_STATUS trims to "N",
                ' so rows with any other status are not sent again.
                If NPCBEntryPanel.ChkAutoUpload.Checked Then
                    If NPCBEntryPanel.DataGridView1.CurrentRow.Cells("UPLOAD_STATUS").Value.ToString.Trim = "N" Then
                        NPCBEntryPanel.BtnUploadPatientDetail_Click(New Object, New EventArgs)
                    End If
                End If
            ElseIf NPCBBrowser.Url.ToString.Contains("main1.asp") Then
                ' Keeps everything after the first "="; e.g. "main1.asp?EncHid=AB12" stores
                ' "AB12". Without an "=", IndexOf gives -1, so the whole URL is stored.
                NPCBID = NPCBBrowser.Url.ToString.Substring(NPCBBrowser.Url.ToString.IndexOf("=") + 1)
            ElseIf NPCBBrowser.Url.ToString.Contains("blindsave.asp") And NPCBEntryPanel.SkipPhotoUpload Then
                ' Clicks only the first link whose inner HTML trims to exactly "Click Here", then
                ' clears SkipPhotoUpload so later loads of this page are left alone.
                For Each CurrentElement As System.Windows.Forms.HtmlElement In NPCBBrowser.Document.Links
                    If CurrentElement.InnerHtml.ToString.Trim = "Click Here" Then
                        CurrentElement.InvokeMember("click")
                        NPCBEntryPanel.SkipPhotoUpload = False
                        Exit For
                    End If
                Next
            ElseIf NPCBBrowser.Url.ToString.Contains("cataract.asp") Then
                NPCBEntryPanel.BtnUploadSurgicalDetail_Click(New Object, New EventArgs)
            ElseIf NPCBBrowser.Url.ToString.Contains("message1.asp") Then
                ' Opens a blank new-record page, then tells the entry panel the current record is
                ' finished.
                TSMIAddNewRecord_Click(New Object, New EventArgs)
                NPCBEntryPanel.BtnRecordEntryDone_Click(New Object, New EventArgs)
                Me.BringToFront()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Runs after both success and error, so the indicator that Navigating switches on is
        ' hidden whenever a load completes.
        TSMIProcessing.Visible = False
    End Sub
    Private Sub NPCBBrowser_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles NPCBBrowser.Navigated
        TSMITxtURL.Text = NPCBBrowser.Url.ToString
        ' ConfirmationFlag works once: after the checkbox is ticked and submit is clicked it is
        ' reset, so the next navigation does not submit again.
        If NPCBEntryPanel.ConfirmationFlag Then
            NPCBBrowser.Document.GetElementById("chkBxCnfrmSubmit").InvokeMember("click")
            NPCBBrowser.Document.GetElementById("sub").Focus()
            NPCBBrowser.Document.GetElementById("sub").InvokeMember("click")
            NPCBEntryPanel.ConfirmationFlag = False
        End If
    End Sub
    Private Sub NPCBBrowser_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles NPCBBrowser.Navigating
        TSMIProcessing.Visible = True
    End Sub
    Private Sub TSMIConnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMIConnect.Click
        NPCBBrowser.Navigate("http://www.npcb.nic.in/login.asp")
    End Sub
    Private Sub TSMIRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMIRefresh.Click
        NPCBBrowser.Refresh()
    End Sub
    Private Sub TSMIHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIHome.Click
        NPCBBrowser.Navigate("http://www.npcb.nic.in/main1.asp?EncHid=" & NPCBID)
    End Sub
    Private Sub TSMIBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMIBack.Click
        NPCBBrowser.GoBack()
    End Sub
    Private Sub TSMIForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIForward.Click
        NPCBBrowser.GoForward()
    End Sub
    Private Sub NPCBWebPanel_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Connecting on Shown starts at the login page without a click.
        TSMIConnect_Click(New Object, New EventArgs)
    End Sub
    Private Sub TSMITxtURL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TSMITxtURL.KeyPress
        ' Navigates to the typed address only when the key's hash code equals this value; any
        ' other key just edits the text.
        If e.KeyChar.GetHashCode = "851981" Then
            NPCBBrowser.Navigate(TSMITxtURL.Text.Trim)
        End If
    End Sub
    Private Sub TSMIAddNewRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIAddNewRecord.Click
        NPCBBrowser.Navigate("http://www.npcb.nic.in/blind.asp?nid=1&EncHid=" & NPCBID)
    End Sub
    Private Sub TSMIStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIStop.Click
        NPCBBrowser.Stop()
        TSMIProcessing.Visible = False
    End Sub
    Private Sub NPCBBrowser_StatusTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NPCBBrowser.StatusTextChanged
        ' Lets the handler skip its steps silently when no document or head element exists yet.
        On Error Resume Next

        ' Each time the status text changes, a script is added that replaces window.alert and
        ' window.confirm with empty functions, so page pop-ups cannot halt the automated steps. It
        ' is added again because each new document has the original functions.
        Dim head As HtmlElement = NPCBBrowser.Document.GetElementsByTagName("head")(0)
        Dim s As HtmlElement = NPCBBrowser.Document.CreateElement("script")
        s.SetAttribute("type", "text/javascript")
        Dim alert = "window.alert = function () { }; window.confirm=function () { }; "
        s.SetAttribute("text", (alert))
        head.AppendChild(s)
    End Sub
    Private Sub NPCBWebPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
End Class
