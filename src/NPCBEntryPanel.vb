''' <summary>
''' The patients of the surgical data sheet (GenerateDataSheet) to enter on the NPCB site, one at a
''' time, in the page that NPCBWebPanel shows: the patient detail page (blind.asp), then the
''' surgical detail page (cataract.asp). Each field of the page whose id is a column name of the
''' sheet gets that column's value. NPCBWebPanel calls the upload and done handlers as the pages
''' load when auto upload is on.
''' </summary>
Public Class NPCBEntryPanel
    ' Set when the patient detail is sent: NPCBWebPanel then skips the photo upload page.
    Public SkipPhotoUpload As Boolean = False
    ' Set when the surgical detail is sent: NPCBWebPanel then ticks and submits the confirmation.
    Public ConfirmationFlag As Boolean = False

    Private Sub NPCBEntryPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BtnLoad_Click(sender, e)
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        DataGridView1.DataSource = GenerateDataSheet.DataGridView1.DataSource
        If DataGridView1.RowCount = 0 Then
            LblMessage.Text = "Generate the surgical patient data sheet first."
        Else
            NextRecord()
        End If
    End Sub

    Public Sub BtnUploadPatientDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUploadPatientDetail.Click
        If FillPage() Then SkipPhotoUpload = True : SubmitPage()
    End Sub

    Public Sub BtnUploadSurgicalDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUploadSurgicalDetail.Click
        If FillPage() Then ConfirmationFlag = True : SubmitPage()
    End Sub

    ''' <summary>Marks the current patient as entered and moves to the next one not yet entered.</summary>
    Public Sub BtnRecordEntryDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecordEntryDone.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        DataGridView1.CurrentRow.Cells("UPLOAD_STATUS").Value = "Y"
        NextRecord()
    End Sub

    Private Sub NextRecord()
        Dim Done As Integer = 0
        For Each DGR As DataGridViewRow In DataGridView1.Rows
            If DGR.Cells("UPLOAD_STATUS").Value.ToString.Trim = "Y" Then Done += 1
        Next
        For Each DGR As DataGridViewRow In DataGridView1.Rows
            If DGR.Cells("UPLOAD_STATUS").Value.ToString.Trim = "N" Then
                DataGridView1.CurrentCell = DGR.Cells("UPLOAD_STATUS")
                Exit For
            End If
        Next
        LblMessage.Text = "Entered " & Done & " of " & DataGridView1.RowCount
    End Sub

    Private Function FillPage() As Boolean
        If DataGridView1.CurrentRow Is Nothing OrElse NPCBWebPanel.NPCBBrowser.Document Is Nothing Then
            MessageBox.Show("Open the NPCB web panel and a patient of the sheet first !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        For Each Col As DataGridViewColumn In DataGridView1.Columns
            Dim Field As HtmlElement = NPCBWebPanel.NPCBBrowser.Document.GetElementById(Col.Name)
            Dim Value As Object = DataGridView1.CurrentRow.Cells(Col.Index).Value
            ' The site takes dates as the sheet shows them, dd/MM/yyyy.
            If TypeOf Value Is Date Then Value = CDate(Value).ToString("dd/MM/yyyy")
            If Field IsNot Nothing Then Field.SetAttribute("value", Value.ToString.Trim)
        Next
        Return True
    End Function

    Private Sub SubmitPage()
        NPCBWebPanel.NPCBBrowser.Document.Forms(0).InvokeMember("submit")
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
