' Builds HTML email for the rows of a recipient grid and sends it through one SmtpClient. The grid
' is filled either from members in SQL Server, narrowed to the group picked in CmbMembership, or
' from a worksheet of a chosen Excel file read through OLE DB. Each fill ends with an empty row
' for typing, so loops over real rows stop at Rows.Count - 2. Cell 0 of each row is read as its
' tick, which is counted into LblSelectedMail and tested by BtnSend_Click. The sender combo drives
' ReturnEmailDetail, which fills the host, port, password and sender name that BtnSend_Click
' copies into SmtpServer before it sends either one message per ticked row or shared messages to
' many rows.
Imports System.Net.Mail
Imports ITDepartment.Module1
Imports System.IO
Imports System.IO.Path
Imports Excel = Microsoft.Office.Interop.Excel
Public Class EmailMessanger
    ''' <summary>
    ''' Path of the workbook picked in LblAttachExcelFile_LinkClicked. LoadRecords builds its
    ''' connection string from it, so it must be set before BtnLoad is pressed, and it stays set, so
    ''' another sheet of the same file can be loaded later.
    ''' </summary>
    Dim mypath As String
    ''' <summary>
    ''' One client for the form's life. BtnSend_Click sets its credentials, port, host and SSL again
    ''' before sending, so the values in the text boxes at that moment are the ones used.
    ''' </summary>
    Dim SmtpServer As New SmtpClient

    ''' <summary>
    ''' Runs once the form is shown: it fills the group combo, then the sender combo through
    ''' EmailDetail.
    ''' </summary>
    Private Sub EmailMessanger_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
        ' Mono's grid, bound to a table, adds the table's new row when its current cell enters the
        ' grid's own new row, then cancels it or adds a second one as the cell moves on (a typed
        ' address was lost or ended the program), so addresses are typed into an empty last row of
        ' the table instead, which the Rows.Count - 2 loops skip as they skipped the new row.
        DataGridView1.AllowUserToAddRows = False
        ' The extra row has code 0 and type '--ALL--'. MemberDetail recognises it by that text,
        ' not by the code, so both places must spell it the same.
        SQL = "SELECT GROUP_CODE,GROUP_TYPE FROM GROUP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT 0,'--ALL--' ORDER BY GROUP_TYPE"
        Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSelteVia)
        Dim DS As New DataSet
        DA.Fill(DS, "RECORDS")
        ' Binding the combo selects its first row and raises SelectedIndexChanged, so the grid is
        ' first filled through MemberDetail here, before the user picks anything.
        CmbMembership.DataSource = DS.Tables(0)
        CmbMembership.DisplayMember = "GROUP_TYPE"
        CmbMembership.ValueMember = "GROUP_CODE"
        ' Only the local references are dropped; the table lives on as the combo's DataSource.
        DS = Nothing
        DA = Nothing
        ' Filling the sender combo raises its SelectedIndexChanged in the same way, which loads
        ' that sender's SMTP settings.
        EmailDetail()
    End Sub
    Sub MemberDetail()
        SQL = "SELECT M.MEMBER_NAME_TITLE AS TITLE,M.MEMBER_NAME,M.MEMBER_SURNAME AS SURNAME,G.GROUP_TYPE AS MEMBERSHIP,M.EMAIL_ID FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE M.EMAIL_ID<>'' AND M.MEMBERSHIP_CATEGORY_CODE = G.GROUP_CODE "
        If CmbMembership.Text.Trim <> "--ALL--" Then
            SQL = SQL & "AND G.GROUP_TYPE=@GROUP_TYPE "
        End If
        SQL = SQL & "ORDER BY M.MEMBER_NAME"
        Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSelteVia)
        If CmbMembership.Text.Trim <> "--ALL--" Then
            DA.SelectCommand.Parameters.AddWithValue("@GROUP_TYPE", CmbMembership.Text.Trim)
        End If
        Dim DS As New DataSet
        DA.Fill(DS, "RECORDS")
        ' The empty row to type an address into (see EmailMessanger_Shown).
        DS.Tables("RECORDS").Rows.Add()
        DataGridView1.DataSource = DS.Tables("RECORDS")
        DS = Nothing
        DA = Nothing
        ' These indexes count the grid's own columns, including any column ahead of the bound
        ' ones, so the grid needs at least six columns.
        DataGridView1.Columns(2).Width = 300
        DataGridView1.Columns(4).Width = 150
        DataGridView1.Columns(5).Width = 200
        ' For example, 40 members make 41 grid rows with the empty one, and 40 is shown.
        TotalEmail.Text = DataGridView1.Rows.Count - 1
    End Sub
    ''' <summary>
    ''' Sets or clears the tick in cell 0 of every real row. It leaves LblSelectedMail alone; the
    ''' caller sets that label.
    ''' </summary>
    Sub AllSelectDeselect(ByVal Flag As Boolean)
        Dim Efficient As Integer
        ' The last grid row is the empty row to type into, so the loop stops one short of it.
        ' Rows.Count - 1 elsewhere is the real row count for the same reason.
        For Efficient = 0 To DataGridView1.Rows.Count - 2
            DataGridView1.Rows(Efficient).Cells(0).Value = Flag
        Next Efficient
        Efficient = 0
    End Sub

    ''' <summary>
    ''' The count label is set straight to all rows or to zero instead of recounting, which matches
    ''' what AllSelectDeselect has just written.
    ''' </summary>
    Private Sub ChkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSelectAll.CheckedChanged
        If ChkSelectAll.Checked Then
            AllSelectDeselect(True)
            LblSelectedMail.Text = DataGridView1.Rows.Count - 1
        Else
            AllSelectDeselect(False)
            LblSelectedMail.Text = "0"
        End If
    End Sub
    Private Sub CmbMembership_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMembership.SelectedIndexChanged
        MemberDetail()
        ' Runs after the new rows are in place, so they take the current state of ChkSelectAll.
        ' The handler ignores its sender and arguments, so new objects serve.
        ChkSelectAll_CheckedChanged(New Object, New EventArgs)
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        SelectedCount()
    End Sub
    ''' <summary>
    ''' Recounts ticked real rows into LblSelectedMail. The label text is added to as a number by
    ''' late conversion: '3' plus 1 becomes 4 and is stored back as '4'. A cell holding Nothing
    ''' tests as False, so an unticked row adds nothing.
    ''' </summary>
    Sub SelectedCount()
        LblSelectedMail.Text = "0"
        Dim Efficient As Integer
        For Efficient = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(Efficient).Cells(0).Value Then LblSelectedMail.Text += 1
        Next Efficient
        Efficient = 0
    End Sub

    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        ' The empty last row, once typed into, is followed by a new empty row, which Tab moves to.
        If e.RowIndex = DataGridView1.Rows.Count - 1 Then DataGridView1.Rows(e.RowIndex).DataBoundItem.Row.Table.Rows.Add()
    End Sub

    Private Sub DataGridView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseUp
        SelectedCount()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        DeleteRows()
    End Sub
    Sub DeleteRows()
        ' Every row of the bound table but the empty last one is deleted, as Mono's grid removes no
        ' bound row itself; the grid leaves its current row first (see TSMRemove_Click).
        DataGridView1.CurrentCell = Nothing
        ' CurrencyManager.List is the DataView the grid shows, whether its DataSource is a table
        ' or that table's DefaultView. A deleted row drops out of the view, so index 0 is always
        ' the next one. The loop ends with only the empty row left, and a view of one row or none
        ' is left as it is.
        Dim View As DataView = CType(DataGridView1.BindingContext(DataGridView1.DataSource), CurrencyManager).List
        While View.Count > 1
            View(0).Delete()
        End While
    End Sub
    Private Sub TSMRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMRemove.Click
        Try
            ' This fails when there is no current row. The empty Catch ignores that. The empty last
            ' row stays. The row is deleted from the bound table, as Mono's grid removes no bound row
            ' itself; the grid leaves the row first, else Mono puts the edit into the next row.
            If DataGridView1.CurrentRow.Index = DataGridView1.Rows.Count - 1 Then Exit Sub
            ' Late-bound, so Delete is called on the DataRowView behind the row whichever source
            ' bound the grid.
            Dim Row As Object = DataGridView1.CurrentRow.DataBoundItem
            DataGridView1.CurrentCell = Nothing
            Row.Delete()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the grid into a new Excel workbook through COM, with headers in row 1 and each grid
    ''' row below, then saves it under the chosen name.
    ''' </summary>
    Private Sub LnkExport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkExport.LinkClicked
        Dim Sfile As New SaveFileDialog
        With Sfile
            .Title = "Export 2 Excel"
            .Filter = "Excel Workbook .xlsx|*.xlsx|Exel Workbook 97-2003|*.xls"
        End With
        If Sfile.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        LnkExport.Text = "Exporting Continue..."
        LnkExport.Refresh()
        Dim ExcelPrg As Excel.Application = Nothing
        Try
            Dim ExcelWbk As Excel.Workbook
            Dim ExcelSht As Excel.Worksheet
            Dim Omission As Object = Reflection.Missing.Value
            ExcelPrg = New Excel.Application
            ExcelWbk = ExcelPrg.Workbooks.Add(Omission)
            ExcelSht = ExcelWbk.Sheets("Sheet1")
            Dim Efficient, Efficient2, rowindex As Integer
            rowindex = 1
            For Efficient = 0 To DataGridView1.Columns.Count - 1
                ExcelSht.Cells(rowindex, Efficient + 1) = DataGridView1.Columns(Efficient).HeaderText
            Next
            rowindex += 1
            ' This loop runs to Rows.Count - 1, so the empty typing row is written too. For
            ' example, 10 real rows fill sheet rows 2 to 12.
            For Efficient = 0 To DataGridView1.Rows.Count - 1
                For Efficient2 = 0 To DataGridView1.Columns.Count - 1
                    ExcelSht.Cells(rowindex, Efficient2 + 1) = DataGridView1.Rows(Efficient).Cells(Efficient2).Value
                Next
                rowindex = rowindex + 1
            Next
            ' Bolds the first ten header cells, A to J, whatever the column count.
            ExcelSht.Range("A1:J1").Font.Bold = True
            For Efficient = 1 To DataGridView1.ColumnCount
                ' Excel column widths are in characters, so grid pixel widths are divided by 7; a
                ' 300-pixel column becomes about 42.9.
                ExcelSht.Columns(Efficient).COLUMNWIDTH = DataGridView1.Columns(Efficient - 1).Width / 7
            Next
            ExcelWbk.SaveAs(Sfile.FileName)
            ExcelWbk.Close()
            ExcelPrg.Quit()
            Sfile = Nothing
        Catch ex As Exception
            ' The unsaved workbook is dropped without a prompt, so the application still quits.
            MessageBox.Show(ex.Message)
            If ExcelPrg IsNot Nothing Then ExcelPrg.DisplayAlerts = False : ExcelPrg.Quit()
        End Try
        LnkExport.Text = "Export Details"
    End Sub

    ''' <summary>
    ''' Clears the grid, then opens the chosen workbook in Excel only to list its sheet names. A
    ''' single sheet is loaded at once through BtnLoad_Click. With several sheets, GrpSheetName is
    ''' shown so the user picks one and presses BtnLoad. The workbook is closed before the load, and
    ''' the grid is cleared even when the dialog is cancelled.
    ''' </summary>
    Private Sub LblAttachExcelFile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblAttachExcelFile.LinkClicked
        GrpSheetName.Visible = False
        DeleteRows()
        Dim OpenFile As New OpenFileDialog
        With OpenFile
            .Title = "Select Excel file of Email ID Detail"
            .Filter = "Excel File (*.xls;*.xlsx)|*.xls;*.xlsx"
        End With
        Dim ExcelApp As Excel.Application
        Dim theWorkBook As Excel.Workbook
        Dim ws As Excel.Worksheet
        If OpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            mypath = OpenFile.FileName
            ExcelApp = CreateObject("Excel.Application")
            theWorkBook = ExcelApp.Workbooks.Open(mypath)

            CmbSheetName.Items.Clear()
            For Each ws In theWorkBook.Worksheets
                CmbSheetName.Items.Add(ws.Name)
            Next
            ' Selecting the first name gives LoadRecords a valid CmbSheetName.Text when the
            ' workbook has only one sheet.
            CmbSheetName.SelectedIndex = 0
            If theWorkBook.Worksheets.Count = 1 Then
                ExcelApp.Workbooks.Close()
                BtnLoad_Click(New Object, New EventArgs)
            Else
                ExcelApp.Workbooks.Close()
                GrpSheetName.Visible = True
            End If
            ExcelApp.Quit()
            If System.Runtime.InteropServices.Marshal.IsComObject(ExcelApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ExcelApp)
        End If
    End Sub
    ''' <summary>
    ''' Reads the chosen sheet as a table through the ACE OLE DB provider; Fill opens and closes the
    ''' connection itself. The 'name$' form addresses the whole worksheet, and the provider takes
    ''' the first row as column names. A sheet therefore needs headers such as EMAIL_ID for
    ''' BtnSend_Click to find its cells.
    ''' </summary>
    Private Sub LoadRecords()
        Dim dbcon As OleDb.OleDbConnection
        Dim dadbook As New OleDb.OleDbDataAdapter
        Dim dsbook As New DataSet
        dbcon = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + mypath + ";Extended Properties=Excel 12.0;")
        dadbook = New OleDb.OleDbDataAdapter("select * from [" + CmbSheetName.Text.Trim + "$]", dbcon)
        Try
            dadbook.Fill(dsbook)
        Catch ex As Exception
            ' On a read failure the message is shown and the grid keeps its previous data source.
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        ' The empty row to type an address into (see EmailMessanger_Shown).
        dsbook.Tables(0).Rows.Add()
        ' Bound through DefaultView rather than the table; DeleteRows and TSMRemove_Click work
        ' either way.
        DataGridView1.DataSource = dsbook.Tables(0).DefaultView
        GrpSheetName.Visible = False
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        LblAttachExcelFile.Text = "Loading..."
        LblAttachExcelFile.Refresh()
        LoadRecords()
        LblAttachExcelFile.Text = "Attach Excel file"
        ' Set even when LoadRecords failed, in which case it counts the rows still in the grid.
        TotalEmail.Text = DataGridView1.Rows.Count - 1
    End Sub
    ''' <summary>
    ''' Lists active sender addresses, with SL_NO as the value that ReturnEmailDetail looks up.
    ''' </summary>
    Sub EmailDetail()
        SQL = "SELECT SL_NO,EMAIL_FROM FROM EMAIL_ID_MASTER WHERE ACTIVE='Y' ORDER BY EMAIL_FROM"
        Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSelteVia)
        Dim DS As New DataSet
        DA.Fill(DS, "RECORDS")
        CmbEmailFrom.DataSource = DS.Tables(0)
        CmbEmailFrom.DisplayMember = "EMAIL_FROM"
        CmbEmailFrom.ValueMember = "SL_NO"
        DS = Nothing
        DA = Nothing
    End Sub
    ''' <summary>
    ''' Fills the sender name, password, host and port for the chosen SL_NO. No match clears the
    ''' four boxes. Any exception is caught and leaves the boxes as they were.
    ''' </summary>
    Sub ReturnEmailDetail()
        If CmbEmailFrom.Text.Trim = "" Then Exit Sub
        Try

            SQL = "SELECT SENDER_NAME,PASS,HOST,PORT FROM EMAIL_ID_MASTER WHERE SL_NO=@SL_NO"
            Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSelteVia)
            ' SelectedValue is the SL_NO column bound in EmailDetail.
            DA.SelectCommand.Parameters.AddWithValue("@SL_NO", CmbEmailFrom.SelectedValue.ToString.Trim)
            Dim DS As New DataSet
            DA.Fill(DS, "RECORDS")
            If DS.Tables(0).Rows.Count = 0 Then
                TxtHost.Clear()
                TxtPassword.Clear()
                TxtPort.Clear()
                TxtSenderName.Clear()
            Else
                TxtSenderName.Text = DS.Tables(0).Rows(0).Item("SENDER_NAME").ToString.Trim
                TxtPassword.Text = DS.Tables(0).Rows(0).Item("PASS").ToString.Trim
                TxtHost.Text = DS.Tables(0).Rows(0).Item("HOST").ToString.Trim
                TxtPort.Text = DS.Tables(0).Rows(0).Item("PORT").ToString.Trim
            End If
            DS = Nothing
            DA = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbEmailFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbEmailFrom.SelectedIndexChanged
        ReturnEmailDetail()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the sender, password, port and host, and needs at least one ticked row and a Yes. It
    ''' then configures SmtpServer and sends in the mode ChkBodySetting picks: one message per
    ''' ticked row with its own greeting, or one body shared by many rows.
    ''' </summary>
    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        If CmbEmailFrom.Text.Trim = "" Then
            MessageBox.Show("Enter Sender Email ID", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbEmailFrom.Focus()
            Exit Sub
        End If
        If TxtPassword.Text.Trim = "" Then
            MessageBox.Show("Enter Password", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPassword.Focus()
            Exit Sub
        End If
        If TxtPort.Text.Trim = "" Then
            MessageBox.Show("Enter Port Value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPort.Focus()
            Exit Sub
        End If
        If TxtHost.Text.Trim = "" Then
            MessageBox.Show("Enter SMTP Host Value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtHost.Focus()
            Exit Sub
        End If
        ' Flag first marks whether any ticked row exists; below it is reused as a counter.
        Dim Flag As Integer = 0
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(i).Cells(0).Value = True Then
                Flag = 1
                Exit For
            End If
        Next
        If Flag = 0 Then
            MessageBox.Show("Any Record is not Selected" & vbCrLf & "      Email Sending failed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("You are sure to Send Email ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        GRBMailSending.Visible = True
        GRBMailSending.Refresh()
        ' The total comes from the count label, which SelectedCount or ChkSelectAll last set.
        LblTotalSendingEmail.Text = LblSelectedMail.Text
        LblTotalSendingEmail.Refresh()
        Dim EmailBody As String = ""
        Dim starting As String = ""
        starting = "<br /><Center><b>Invitation</b><br /><b>Sample Eye Hospital with support of ARC-AIOS (Central Zone)</b><br /><b>Date :  1st-3rd September 2017</b><br /><b>Time :  08:30 am to 06:00 pm</b><br/><b>Venue : Training Center, Main Building, Sample Eye Hospital, Sample Town</b><br/><b>Dist. Sample District</b></Center><br/>"
        ' The sender address is also the login name. The password is used untrimmed while the
        ' other fields are trimmed, and CInt turns port text such as '587' into 587.
        SmtpServer.Credentials = New System.Net.NetworkCredential(CmbEmailFrom.Text.Trim, TxtPassword.Text)
        SmtpServer.Port = CInt(TxtPort.Text)
        SmtpServer.Host = TxtHost.Text
        SmtpServer.EnableSsl = True
        ' Flag now numbers the messages. It is shown before it is raised, so the first ticked row
        ' shows 1.
        Flag = 1
        If ChkBodySetting.Checked Then
            For i = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Rows(i).Cells(0).Value Then
                    LblEmailCount.Text = Flag
                    LblEmailCount.Refresh()
                    GRBMailSending.Refresh()
                    Flag = Flag + 1

                    ' Each row's body starts empty, as a row the outer Catch skipped keeps its own.
                    EmailBody = ""
                    ' An optional prefix opens the body. When a trade number is given, it follows
                    ' the prefix and the box advances by one per message. CDbl drops leading
                    ' zeros, so '007' is used and then becomes '8'.
                    If TxtEmailPrefix.Text <> "" Then
                        If TxtTradeNo.Text.Trim <> "" Then
                            EmailBody = TxtEmailPrefix.Text & TxtTradeNo.Text
                            TxtTradeNo.Text = CDbl(TxtTradeNo.Text) + 1
                        Else
                            EmailBody = TxtEmailPrefix.Text & " "
                        End If
                    End If
                    EmailBody = EmailBody & starting & "<b>Dear</b> "
                    ' Each ticked name box needs a grid column of that name, as cells are read by
                    ' name.
                    If ChkTitle.Checked Then EmailBody = EmailBody & DataGridView1.Rows(i).Cells("TITLE").Value.ToString.Trim & " "
                    If ChkMemberName.Checked Then EmailBody = EmailBody & DataGridView1.Rows(i).Cells("MEMBER_NAME").Value.ToString.Trim & " "
                    If ChkMemberSurname.Checked Then EmailBody = EmailBody & DataGridView1.Rows(i).Cells("SURNAME").Value.ToString.Trim & " "
                    If TxtEmailLast.Text <> "" Then EmailBody = EmailBody & TxtEmailLast.Text & " "
                    Dim mailMsg As MailMessage
                    Dim forloop As Short
                    ' Lines are joined with nothing between them, so 'Hi' and 'there' give
                    ' 'Hithere'. Line breaks in the HTML body come only from tags typed in the
                    ' box.
                    For forloop = 0 To TxtEmailBody.Lines.Length - 1
                        EmailBody = EmailBody & TxtEmailBody.Lines(forloop)
                    Next

                    ' A blank or malformed EMAIL_ID or attachment path throws inside this block.
                    ' The Catch shows the error with the row: Yes ends the send as below, and No
                    ' skips the row, although the progress number has already advanced.
                    Try
                        ' From is passed as the formatted MailAddress text, display name and
                        ' address, which the constructor parses again. An empty sender name falls
                        ' back to the address itself.
                        mailMsg = New MailMessage(New System.Net.Mail.MailAddress(CmbEmailFrom.Text.Trim, If(TxtSenderName.Text.Trim = "", CmbEmailFrom.Text.Trim, TxtSenderName.Text.Trim)).ToString, DataGridView1.Rows(i).Cells("EMAIL_ID").Value.ToString.Trim, TxtSubject.Text, EmailBody)
                        mailMsg.IsBodyHtml = True
                        If TxtAttachment.Text.Trim <> "" Then
                            Dim loops As Short
                            For loops = 0 To TxtAttachment.Lines.Length - 1
                                mailMsg.Attachments.Add(New System.Net.Mail.Attachment(TxtAttachment.Lines(loops)))
                            Next
                        End If
                        If ChkEmailFailure.Checked Then
                            mailMsg.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
                            mailMsg.ReplyTo = New MailAddress(CmbEmailFrom.Text.Trim)
                        End If
                        If DataGridView1.Rows(i).Cells("EMAIL_ID").Value.ToString.Trim <> "" Then

                            Try
                                SmtpServer.Send(mailMsg)
                            Catch ex As Exception
                                ' Yes ends the whole send. Otherwise, declining to skip lowers i
                                ' and Flag by one, so Next brings the loop back to the same row
                                ' and number: a failure on row 4 is tried again as row 4.
                                If MessageBox.Show(ex.Message & vbCrLf & "Emaid ID : " & DataGridView1.Rows(i).Cells("EMAIL_ID").Value.ToString.Trim & vbCrLf & "You want to break Process...", "Error:", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then Exit Sub
                                If MessageBox.Show("You want to Skip this Email ID ?" & vbCrLf & "'" & DataGridView1.Rows(i).Cells("EMAIL_ID").Value.ToString.Trim & "'", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                    i = i - 1
                                    Flag = Flag - 1
                                End If
                            End Try


                        End If
                        EmailBody = ""
                    Catch ex As Exception
                        If MessageBox.Show(ex.Message & vbCrLf & "Row No : " & i + 1 & vbCrLf & "You want to break Process...", "Error:", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then Exit Sub
                    End Try

                End If
            Next
        Else
            ' Typed as Object, so its members are late-bound, which is why lowercase names such as
            ' from and body resolve.
            Dim mailMsg As Object = New MailMessage()
            Try
                mailMsg.from = New MailAddress(CmbEmailFrom.Text.Trim, If(TxtSenderName.Text.Trim = "", CmbEmailFrom.Text.Trim, TxtSenderName.Text.Trim))
            Catch ex As Exception

            End Try

            EmailBody = ""
            Dim forloop As Short
            For forloop = 0 To TxtEmailBody.Lines.Length - 1
                EmailBody = EmailBody & TxtEmailBody.Lines(forloop)
            Next
            mailMsg.body = EmailBody
            mailMsg.Subject = TxtSubject.Text
            Dim loops As Short

            If TxtAttachment.Text.Trim <> "" Then
                For loops = 0 To TxtAttachment.Lines.Length - 1
                    mailMsg.Attachments.Add(New System.Net.Mail.Attachment(TxtAttachment.Lines(loops)))
                Next
            End If

            If ChkEmailFailure.Checked Then
                mailMsg.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
                mailMsg.ReplyTo = New MailAddress(CmbEmailFrom.Text.Trim)
            End If
            ' Flag counts the rows put into the current message.
            Flag = 0
            For i = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Rows(i).Cells(0).Value Then
                    mailMsg.IsBodyHtml = True
                    ' All batch recipients share one To list and see each other's addresses. A row
                    ' without an address adds none (To.Add throws on an empty one).
                    If DataGridView1.Rows(i).Cells("EMAIL_ID").Value.ToString.Trim <> "" Then mailMsg.To.Add(DataGridView1.Rows(i).Cells("EMAIL_ID").Value.ToString.Trim)
                    If DataGridView1.Rows(i).Cells("EMAIL_ID").Value.ToString.Trim <> "" Then

                        ' Recipients pile up in To, and the current row is added before this test,
                        ' so the first message goes out with 91 addresses and later ones with 89.
                        ' For example, 100 selected rows give one send of 91 addresses, then a
                        ' final send of 9. A selected row without an address counts in Flag too.
                        If Flag >= 90 Then
                            SmtpServer.Send(mailMsg)
                            Flag = 1
                            ' The next message repeats the subject, body, attachments and failure
                            ' notice, but its From carries only the address, without the sender
                            ' name.
                            mailMsg = New MailMessage()
                            mailMsg.from = New MailAddress(CmbEmailFrom.Text.Trim)

                            EmailBody = ""
                            For forloop = 0 To TxtEmailBody.Lines.Length - 1
                                EmailBody = EmailBody & TxtEmailBody.Lines(forloop)
                            Next
                            mailMsg.body = EmailBody
                            mailMsg.Subject = TxtSubject.Text
                            If TxtAttachment.Text.Trim <> "" Then
                                For loops = 0 To TxtAttachment.Lines.Length - 1
                                    mailMsg.Attachments.Add(New System.Net.Mail.Attachment(TxtAttachment.Lines(loops)))
                                Next
                            End If

                            If ChkEmailFailure.Checked Then
                                mailMsg.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
                                mailMsg.ReplyTo = New MailAddress(CmbEmailFrom.Text.Trim)
                            End If
                        End If

                    End If
                    Flag = Flag + 1
                End If
            Next
            ' The last message holds the addresses added since the last batch send (or all of
            ' them, one alone too) and goes out unless that send took the last one.
            If mailMsg.To.Count > 0 Then SmtpServer.Send(mailMsg)
        End If
        i = 0
        EmailBody = Nothing
        ' This box is shown too when rows were skipped after their errors were shown.
        MessageBox.Show("Emails Successfully Sended !", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        GRBMailSending.Visible = False
    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        GrbAttachments.Visible = False
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        GrbAttachments.Visible = True
    End Sub

    ''' <summary>
    ''' Adds the picked path as a new line. BtnSend_Click turns each line of TxtAttachment into one
    ''' attachment, so each line must hold a single file path.
    ''' </summary>
    Private Sub LnkAttachment_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkAttachment.LinkClicked
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If TxtAttachment.Text.Trim = "" Then
                TxtAttachment.Text = OpenFileDialog1.FileName
            Else
                TxtAttachment.Text &= vbCrLf & OpenFileDialog1.FileName
            End If
        End If
    End Sub
End Class
