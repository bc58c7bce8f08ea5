Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Net
Imports System.IO
Imports System.Data.SqlClient

''' <summary>
''' Sends SMS messages to donors and contacts through an HTTP gateway and logs every message the
''' gateway accepts in SMS_DETAIL_MASTER. On load it fills the sender title, resends failed messages
''' tied to SADHU_BHOJAN_TABLE, sends due bhojan notices from 15:00 onward, lists the other failed
''' messages in DGVFailed for manual resend, and loads contacts by group into DGVContact. The field
''' IDENTICAL holds the mode ("S", "T" or "R") that SendSMS, SendingSMS and MessageSendEntry read to
''' pick the message text, to decide whether index i points into DS_S or DGVFailed, and to choose
''' between updating and inserting MESSAGE_SEND rows. Free text typed in TxtSMS goes to ticked
''' DGVContact rows through SendSMS2 and SendingSMS2, which log the send but never touch
''' MESSAGE_SEND. Contacts can also come from an Excel sheet or be typed into blank grid rows.
''' </summary>
Public Class SendMessage
    ''' <summary>
    ''' Set by SendingSMS and SendingSMS2 from a successful gateway reply; SendSMS reads it straight
    ''' after SendingSMS returns "OK" and passes it to MessageSendEntry, so those two calls must
    ''' stay back to back.
    ''' </summary>
    Dim TransactionID As String
    ''' <summary>
    ''' Adapter and DataSet shared by FailedSadhuBhojan and SENDSMS_TODAY_SADHUBHOJAN; in modes "S"
    ''' and "T", SendingSMS and MessageSendEntry read row i of the FAILEDSMS table, so DS_S must
    ''' still hold the rows being sent while they run.
    ''' </summary>
    Dim ADP_S As New SqlClient.SqlDataAdapter
    Dim DS_S As New DataSet
    ''' <summary>
    ''' Mode flag: "S" for failed bhojan resends, "T" for the day's bhojan notices, "R" for manual
    ''' resends from DGVFailed; every branch that reads it ignores any other value.
    ''' </summary>
    Dim IDENTICAL As String
    ''' <summary>
    ''' Workbook path chosen in LinkLabel1_LinkClicked; LoadRecords and BtnLoad read it later, so a
    ''' file must have been picked first.
    ''' </summary>
    Dim myPath As String

    Private Sub SendMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MessageTitle runs first because the automatic sends below put TxtMessageTitle into the
        ' request as sender id; GroupType must fill and select LstGroup before GetContact reads
        ' the selected items.
        MessageTitle()
        ' These two calls send messages during load, so the form only appears after their network
        ' requests finish.
        FailedSadhuBhojan()
        SENDSMS_TODAY_SADHUBHOJAN()
        FailedSMS()
        GroupType()
        GetContact()
    End Sub

    Private Sub GroupType()
        ' Only active group types are listed; the list is filled once per load and never cleared,
        ' so calling this again would duplicate entries.
        SQL = "select group_type from group_master where active='Y'"
        Dim ad As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet
        ad = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ad.Fill(ds, "GROUP_MASTER")
        For Each row As DataRow In ds.Tables("GROUP_MASTER").Rows
            LstGroup.Items.Add(Trim(row("GROUP_TYPE").ToString))
        Next
        ad = Nothing
        ds = Nothing
        ' Leaves one entry selected so that GetContact at load builds its filter from the first
        ' listed group, or adds no filter if that entry is "All Group".
        LstGroup.SelectedIndex = 0
    End Sub

    Private Sub MessageTitle()
        SQL = "SELECT MESSAGE_TITLE FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE"
        Dim ad As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet
        ad = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ad.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", company_code)
        ad.Fill(ds, "COMPANY_NAME_MASTER")
        ' Reads the first matching row only; with no row for company_code, Rows(0) throws and the
        ' load stops here.
        TxtMessageTitle.Text = Trim(ds.Tables("COMPANY_NAME_MASTER").Rows(0)("MESSAGE_TITLE").ToString)
        ad = Nothing
        ds = Nothing
    End Sub

    Private Sub SENDSMS_TODAY_SADHUBHOJAN()
        ' Notices go out only when the local clock reads 15:00 or later; before that the method
        ' does nothing.
        If Hour(Now) >= 15 Then
            ' Picks donations with no STATUS whose bhojan date is today or earlier, at least one
            ' mobile number on file, and fewer than two MESSAGE_SEND rows for the receipt; a
            ' receipt with one earlier row is picked again, one with two rows is not.
            SQL = "SELECT D.DONATOR_NAME,D.AMOUNT,DIS.COUNTRY_CODE,S.ID_NO,S.RECEIPT_NO,S.DONATION_DATE,G.MOB_NO1,G.MOB_NO2,S.BHOJAN_DATE,S.DONATION_CENTRE,S.COMPANY_CODE,D.REMARK FROM SADHU_BHOJAN_TABLE S INNER JOIN DONATION_DB D ON S.ID_NO=D.ID_NO INNER JOIN SYDARA_DB G ON G.ID_NO=S.ID_NO INNER JOIN DISTRICT_MASTER DIS ON G.DISTRICT=DIS.DISTRICT_CODE WHERE S.DONATION_CENTRE=@DONATION_CENTRE AND S.COMPANY_CODE=@COMPANY_CODE AND S.BHOJAN_DATE<=@BHOJAN_DATE AND D.STATUS IS NULL AND S.RECEIPT_NO=D.RECIEPT_NO AND S.DONATION_DATE=D.DONATION_DATE AND S.COMPANY_CODE=D.COMPANY_CODE AND S.DONATION_CENTRE=D.DONATION_CENTRE AND S.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM MESSAGE_SEND WHERE (SELECT COUNT(*) FROM MESSAGE_SEND WHERE RECEIPT_NO=S.RECEIPT_NO)>=2) AND NOT (G.MOB_NO1='' AND G.MOB_NO2='')"
            ADP_S = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
            ADP_S.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", DonationCentreCode)
            ADP_S.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", company_code)
            ' Typed as Date so the time part of today is dropped and every bhojan dated today
            ' matches.
            ADP_S.SelectCommand.Parameters.AddWithValue("@BHOJAN_DATE", Date.Today).DbType = DbType.Date
            DS_S = New DataSet
            ADP_S.Fill(DS_S, "FAILEDSMS")
            If DS_S.Tables("FAILEDSMS").Rows.Count <> 0 Then
                ' Set before the loop because SendSMS and SendingSMS use it to read the donor
                ' name, bhojan date and remark from DS_S row i, and MessageSendEntry uses it to
                ' insert rather than update.
                IDENTICAL = "T"
                Panel1.Visible = True
                Panel1.Refresh()
                ' Resets both result boxes to their headers; each send below appends one line per
                ' donor.
                TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
                TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."
                TxtMessageSendFailed.Refresh()
                TxtMessageSendSuccess.Refresh()
                Dim i As Integer
                For i = 0 To DS_S.Tables("FAILEDSMS").Rows.Count - 1
                    ' A district with no country code cannot form the full number, so the donor is
                    ' reported and skipped without any request.
                    If Trim(DS_S.Tables("FAILEDSMS").Rows(i)("COUNTRY_CODE").ToString) = "" Then
                        TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & "Country Code Not Found"
                        TxtMessageSendFailed.Refresh()
                    Else
                        ' Passes the row index so the callees can look up the same DS_S row for
                        ' name, date and receipt keys.
                        SendSMS(Trim(DS_S.Tables("FAILEDSMS").Rows(i)("MOB_NO1").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("MOB_NO2").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("COUNTRY_CODE").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("AMOUNT").ToString), i)
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub FailedSadhuBhojan()
        ' Selects MESSAGE_SEND rows marked 'FAILED' that match a SADHU_BHOJAN_TABLE entry on
        ' receipt, date, centre and company, newest donation first; these are resent automatically
        ' at every load.
        SQL = "SELECT S.BHOJAN_DATE,M.ID_NO,M.RECEIPT_NO,M.DONATION_DATE,D.DONATOR_NAME,D.AMOUNT,DIS.COUNTRY_CODE,G.MOB_NO1,G.MOB_NO2 FROM MESSAGE_SEND M INNER JOIN SYDARA_DB G ON M.ID_NO=G.ID_NO INNER JOIN DONATION_DB D ON D.ID_NO=M.ID_NO INNER JOIN DISTRICT_MASTER DIS ON DIS.DISTRICT_CODE=G.DISTRICT INNER JOIN SADHU_BHOJAN_TABLE S ON S.ID_NO=M.ID_NO AND M.RECEIPT_NO=S.RECEIPT_NO AND M.DONATION_DATE = S.DONATION_DATE And M.DONATION_CENTRE = S.DONATION_CENTRE And M.COMPANY_CODE = S.COMPANY_CODE WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=D.RECIEPT_NO AND M.DONATION_DATE=D.DONATION_DATE AND M.DONATION_CENTRE=D.DONATION_CENTRE AND M.COMPANY_CODE = D.COMPANY_CODE And D.STATUS Is NULL AND M.DONATION_CENTRE=@DONATION_CENTRE AND M.COMPANY_CODE=@COMPANY_CODE AND M.RECEIPT_NO IN (SELECT M.RECEIPT_NO FROM MESSAGE_SEND M,SADHU_BHOJAN_TABLE S WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=S.RECEIPT_NO AND M.DONATION_DATE=S.DONATION_DATE AND M.DONATION_CENTRE=S.DONATION_CENTRE AND M.COMPANY_CODE=S.COMPANY_CODE AND M.RECEIPT_NO=S.RECEIPT_NO)  AND NOT (G.MOB_NO1='' AND G.MOB_NO2='') ORDER BY D.DONATION_DATE DESC"
        ADP_S = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ADP_S.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", DonationCentreCode)
        ADP_S.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", company_code)
        DS_S = New DataSet
        ADP_S.Fill(DS_S, "FAILEDSMS")
        If DS_S.Tables("FAILEDSMS").Rows.Count <> 0 Then
            ' Mode "S" makes SendingSMS use the bhojan invitation text and MessageSendEntry update
            ' the existing MESSAGE_SEND row.
            IDENTICAL = "S"
            Panel1.Visible = True
            Panel1.Refresh()
            TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
            TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."
            TxtMessageSendFailed.Refresh()
            TxtMessageSendSuccess.Refresh()
            Dim i As Integer
            For i = 0 To DS_S.Tables("FAILEDSMS").Rows.Count - 1
                ' Same country-code guard as the daily notice loop; the donor is listed as failed
                ' and no request is sent.
                If Trim(DS_S.Tables("FAILEDSMS").Rows(i)("COUNTRY_CODE").ToString) = "" Then
                    TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & "Country Code Not Found"
                    TxtMessageSendFailed.Refresh()
                Else
                    SendSMS(Trim(DS_S.Tables("FAILEDSMS").Rows(i)("MOB_NO1").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("MOB_NO2").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("COUNTRY_CODE").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("AMOUNT").ToString), i)
                End If
            Next
        End If
    End Sub

    Private Sub FailedSMS()
        ' The complement of FailedSadhuBhojan: failed messages whose receipt has no failed bhojan
        ' entry, which are shown for manual resend instead of being resent automatically.
        SQL = "SELECT M.ID_NO,M.RECEIPT_NO,M.DONATION_DATE,D.DONATOR_NAME,D.AMOUNT,DIS.COUNTRY_CODE,G.MOB_NO1,G.MOB_NO2 FROM MESSAGE_SEND M INNER JOIN SYDARA_DB G ON M.ID_NO=G.ID_NO INNER JOIN DONATION_DB D ON D.ID_NO=M.ID_NO INNER JOIN DISTRICT_MASTER DIS ON DIS.DISTRICT_CODE=G.DISTRICT WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=D.RECIEPT_NO AND M.DONATION_DATE=D.DONATION_DATE AND M.DONATION_CENTRE=D.DONATION_CENTRE AND M.COMPANY_CODE = D.COMPANY_CODE And D.STATUS Is NULL AND M.DONATION_CENTRE=@DONATION_CENTRE AND M.COMPANY_CODE=@COMPANY_CODE AND M.RECEIPT_NO NOT IN (SELECT M.RECEIPT_NO FROM MESSAGE_SEND M,SADHU_BHOJAN_TABLE S WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=S.RECEIPT_NO AND M.DONATION_DATE=S.DONATION_DATE AND M.DONATION_CENTRE=S.DONATION_CENTRE AND M.COMPANY_CODE=S.COMPANY_CODE AND M.RECEIPT_NO=S.RECEIPT_NO) AND NOT (G.MOB_NO1='' AND G.MOB_NO2='') ORDER BY D.DONATION_DATE DESC"
        Dim ad As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet
        ad = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ad.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", DonationCentreCode)
        ad.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", company_code)
        ad.Fill(ds, "FAILEDSMS")
        ' DGVFailed stays bound to this table; BtnReSendSMS_Click and, in mode "R", SendingSMS and
        ' MessageSendEntry read its rows by index.
        DGVFailed.DataSource = ds
        DGVFailed.DataMember = "FAILEDSMS"
        ' The failed group is hidden when nothing failed, and column widths are set only when rows
        ' exist.
        If ds.Tables("FAILEDSMS").Rows.Count = 0 Then
            GrbMessageFailed.Visible = False
        Else
            GrbMessageFailed.Visible = True
            DGVFailed.Columns("DONATOR_NAME").Width = 250
            DGVFailed.Columns("ID_NO").Width = 70
            DGVFailed.Columns("COUNTRY_CODE").Width = 50
            DGVFailed.Columns("AMOUNT").DefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight
        End If
        ad = Nothing
        ds = Nothing
    End Sub

    Private Sub GetContact()
        ' Hand-added columns from LinkLabel2_LinkClicked are removed by name before the grid is
        ' rebound.
        DeleteColumns()
        DGVContact.DataSource = Nothing
        Dim Where As String = ""
        Dim GroupTypes As New List(Of String)
        Dim i, j As Int16
        i = 0
        ' Builds one numbered parameter per selected group; with "A", "B" and "C" selected the
        ' filter is " AND G.GROUP_TYPE IN (@GROUP_TYPE0,@GROUP_TYPE1,@GROUP_TYPE2)".
        For Each itm As String In LstGroup.SelectedItems
            ' Reaching "All Group" stops the loop; when it is the first selected item no group
            ' filter is added and every active contact is loaded.
            If Trim(itm) = "All Group" Then
                Exit For
            End If
            If i = 0 Then
                Where += " AND G.GROUP_TYPE IN (@GROUP_TYPE" & i
                GroupTypes.Add(itm)
                i += 1
                ' With a single selection the list is closed at once, since the Else branch that
                ' closes it never runs.
                If LstGroup.SelectedItems.Count = 1 Then
                    Where += ")"
                End If
            Else
                Where += ",@GROUP_TYPE" & i
                GroupTypes.Add(itm)
                ' The closing bracket is added when i reaches the last selected position, which
                ' assumes "All Group" is not among the selected items.
                If i = LstGroup.SelectedItems.Count - 1 Then
                    Where += ")"
                End If
                i += 1
            End If
        Next
        ' The first half returns full details for contacts whose MOB_NO1 appears on exactly one
        ' row.
        SQL = "SELECT G.MOB_NO1,G.MOB_NO2,G.NAME AS DONATOR_NAME,G.NEXT_OF_KIN,D.COUNTRY_CODE,G.VILLEGE_POST AS ADDRESS1,G.ID_NO FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE WHERE G.ACTIVE='Y' AND NOT (G.MOB_NO1='' AND G.MOB_NO2='') AND (SELECT COUNT(*) FROM SYDARA_DB WHERE MOB_NO1=G.MOB_NO1)=1"
        SQL += Where
        SQL += " UNION ALL SELECT DISTINCT G.MOB_NO1,'' AS MOB_NO2,'' AS DONATOR_NAME,'' AS NEXT_OF_KIN,D.COUNTRY_CODE,''AS ADDRESS1,'' AS ID_NO FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE WHERE G.ACTIVE='Y' AND NOT (G.MOB_NO1='' AND G.MOB_NO2='') AND (SELECT COUNT(*) FROM SYDARA_DB WHERE MOB_NO1=G.MOB_NO1)>1"
        ' The same filter text goes after both halves of the UNION ALL; the second half returns
        ' each shared MOB_NO1 once with blank name, address and ID, so a shared number receives
        ' one message.
        SQL += Where
        Where = Nothing
        Dim ad As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet
        ad = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ' Each parameter is added once and serves both halves of the query because they share
        ' names.
        For k As Integer = 0 To GroupTypes.Count - 1
            ad.SelectCommand.Parameters.AddWithValue("@GROUP_TYPE" & k, GroupTypes(k))
        Next
        ad.Fill(ds, "CONTACT")
        DGVContact.DataSource = ds
        DGVContact.DataMember = "CONTACT"
        ' The count covers both halves, so a number shared by three people counts once.
        LblTotalContact.Text = ds.Tables("CONTACT").Rows.Count
        ds = Nothing
        ad = Nothing
        DGVContact.Columns("COUNTRY_CODE").Width = 50
        DGVContact.Columns("DONATOR_NAME").Width = 250
        DGVContact.Columns("ADDRESS1").Width = 200
        DGVContact.Columns("NEXT_OF_KIN").Width = 150
        ' Descending order puts rows with a blank name, the shared numbers, at the bottom.
        DGVContact.Sort(DGVContact.Columns("DONATOR_NAME"), System.ComponentModel.ListSortDirection.Descending)
        ' Starts at 1 so column 0, the tick box read as Cells(0) everywhere, stays editable.
        For j = 1 To DGVContact.Columns.Count - 1
            DGVContact.Columns.Item(j).ReadOnly = True
        Next
        j = 0
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub ChkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSelectAll.CheckedChanged
        Dim i As Integer
        ' The label is set inside the loop, so with no rows it keeps its previous value.
        For i = 0 To DGVContact.RowCount - 1
            If ChkSelectAll.Checked = True Then
                LblSelectedContacts.Text = DGVContact.Rows.Count
                DGVContact.Rows(i).Cells(0).Value = True
            Else
                LblSelectedContacts.Text = 0
                DGVContact.Rows(i).Cells(0).Value = False
            End If
        Next
        i = 0
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtSMS.Clear()
        LblChar.Text = 0
        ' Puts the remaining-character label back to its full value without reading LblSMSLength.
        LblLeftCharacter.Text = 160
        Panel1.Visible = False
    End Sub

    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        If Trim(TxtMessageTitle.Text) = "" Then
            MessageBox.Show("Blank SMS Title not allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMessageTitle.Focus()
            Exit Sub
        End If
        If Trim(TxtSMS.Text) = "" Then
            MessageBox.Show("Blank SMS not allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSMS.Focus()
            Exit Sub
        End If
        ' Joins only the non-blank lines, so a message made only of line breaks and spaces is
        ' rejected.
        Dim c As String = ""
        For Each Line As String In TxtSMS.Lines
            If Trim(Line) <> "" Then
                c += Line
            End If
        Next
        If Trim(c) = "" Then
            MessageBox.Show("Blank SMS not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSMS.Clear()
            TxtSMS.Focus()
            Exit Sub
        Else
            c = Nothing
        End If
        Dim I As Integer
        Dim check As Integer = 0
        ' Looks for the first ticked row; a cell never ticked holds no value and does not compare
        ' as True.
        For I = 0 To DGVContact.Rows.Count - 1
            If DGVContact.Rows(I).Cells(0).Value = True Then
                check = 1
                Exit For
            End If
        Next
        If check = 0 Then
            MessageBox.Show("Any Contact no is not Selected" & vbCrLf & "      Message Sending failed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If MessageBox.Show("You are sure to Send SMS ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Panel1.Visible = True
            Panel1.Refresh()
            TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
            TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."
            TxtMessageSendFailed.Refresh()
            TxtMessageSendSuccess.Refresh()
            ' Shown for the whole sending loop, which runs on the UI thread; the Refresh calls are
            ' what make progress visible.
            PictureBox1.Visible = True
            PictureBox1.Refresh()
            For i = 0 To DGVContact.Rows.Count - 1
                If DGVContact.Rows(i).Cells(0).Value = True Then
                    ' Rows without a country code are listed as failed and never sent.
                    If Trim(DGVContact.Rows(i).Cells("COUNTRY_CODE").Value.ToString.Trim) = "" Then
                        TxtMessageSendFailed.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & "Country Code Not Found"
                        TxtMessageSendFailed.Refresh()
                    Else
                        ' Sends the free text from TxtSMS; the grid index is passed so failures
                        ' and successes show the right name.
                        SendSMS2(Trim(DGVContact.Rows(i).Cells("MOB_NO1").Value.ToString), Trim(DGVContact.Rows(i).Cells("MOB_NO2").Value.ToString), Trim(DGVContact.Rows(i).Cells("COUNTRY_CODE").Value.ToString), i)
                    End If
                End If
            Next
            PictureBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sends one message and returns "OK" when the gateway's first reply line starts with
    ''' "Transaction ID: ", "Error" when the gateway answers otherwise, or "ErrorTry" when anything
    ''' throws; on "OK" it also sets TransactionID and logs the message.
    ''' </summary>
    Function SendingSMS(ByVal MobNo As String, ByVal CountryCode As String, ByVal Amount As String, ByVal i As Integer) As String
        Dim Message As String
        Dim StrResult As String
        Dim cmd As New SqlClient.SqlCommand
        Try
            Dim ObjProxy As WebProxy
            ' The proxy is always built but only attached when VarProxySetting is "On".
            ObjProxy = New WebProxy(ProxyIP, ProxyPort)
            ObjProxy.Credentials = New NetworkCredential(NetUserName, NetPassword)
            Dim message2 As String = ""
            If IDENTICAL = "S" Then
                ' Mode "S" text uses the bhojan date of DS_S row i; CDate(...).Date drops the time
                ' part.
                message2 = "Sadhu Bhojan will be arrange on your behalf on " & CDate(Trim(DS_S.Tables("FAILEDSMS").Rows(i)("BHOJAN_DATE").ToString)).Date & " . You are cordially invited. Gurudev bless you. Thanks"
            ElseIf IDENTICAL = "R" Then
                ' Mode "R" reads the company shortcut and title for every message, so each resend
                ' puts the current MESSAGE_TITLE back into TxtMessageTitle before it becomes the
                ' sender id.
                Dim ad As SqlClient.SqlDataAdapter
                Dim ds As DataSet = New DataSet
                SQL = "SELECT COMPANY_SHORTCUT,MESSAGE_TITLE FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE"
                ad = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
                ad.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", company_code)
                ad.Fill(ds, "COMPANY_NAME_MASTER")
                Dim CompanyName As String = Trim(ds.Tables("COMPANY_NAME_MASTER").Rows(0)("COMPANY_SHORTCUT").ToString)
                TxtMessageTitle.Text = Trim(ds.Tables("COMPANY_NAME_MASTER").Rows(0)("MESSAGE_TITLE").ToString)
                ad = Nothing
                ds = Nothing
                ' Amount comes from the caller, which in mode "R" takes it from the DGVFailed row.
                message2 = "Thank you very much for your kind donation of Rs. " & Amount & " in our " & CompanyName & ". Gurudev bless you. Thanks"
            ElseIf IDENTICAL = "T" Then
                ' Mode "T" text adds the donation remark from DS_S row i after the bhojan date.
                message2 = "Sadhu Bhojan arrange on your behalf on " & CDate(Trim(DS_S.Tables("FAILEDSMS").Rows(i)("BHOJAN_DATE").ToString)).Date & ". For the purpose of " & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("REMARK").ToString) & ".Gurudev bless you. Thanks"
            End If
            ' The number sent is the country code followed by the normalised mobile number, for
            ' example "91" and "9876543210" give "919876543210"; only the message text is
            ' URL-escaped here.
            Dim SENDURL As String = "http://sms.mobile-media.in/api/sendsms.php?usr=" & SMSLoginID & "&pass=" & SMSLoginPass & "&mt=0&fl=0&msisdn=" & CountryCode & MobNo & "&gw=" & GateWay & "&sid=" & Trim(TxtMessageTitle.Text) & "&msg=" & Uri.EscapeDataString(message2)
            Dim WrqReq As WebRequest = WebRequest.Create(SENDURL)
            If VarProxySetting = "On" Then
                WrqReq.Proxy = ObjProxy
            End If
            Dim WrsRes As WebResponse = WrqReq.GetResponse()
            Dim strrdr As StreamReader = New StreamReader(WrsRes.GetResponseStream())
            ' Only the first line of the reply is read; its format decides success.
            StrResult = strrdr.ReadLine()
            WrsRes.Close()
            ' A reply such as "Transaction ID: 12345" passes and yields "12345"; a reply shorter
            ' than 16 characters makes Substring throw, which the Catch below turns into
            ' "ErrorTry".
            If StrResult.Substring(0, 16) <> "Transaction ID: " Then
                If IDENTICAL = "S" Or IDENTICAL = "T" Then
                    TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & StrResult
                    TxtMessageSendFailed.Refresh()
                ElseIf IDENTICAL = "R" Then
                    TxtMessageSendFailed.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & StrResult
                    TxtMessageSendFailed.Refresh()
                End If
                ' "Error" makes SendSMS try the second number when this was the first; on the
                ' second number it ends without the "Invalid Mobile No" line, since the reason is
                ' already listed.
                Message = "Error"
                GoTo GotoEnd
            End If
            If IDENTICAL = "S" Or IDENTICAL = "T" Then
                TxtMessageSendSuccess.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & MobNo
                TxtMessageSendSuccess.Refresh()
            ElseIf IDENTICAL = "R" Then
                TxtMessageSendSuccess.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & MobNo
                TxtMessageSendSuccess.Refresh()
            End If

            ' Stored in the field because SendSMS reads TransactionID after this function returns,
            ' not the return value.
            TransactionID = StrResult.Substring(16)
            ' Every accepted message is logged with SENDER_TYPE 'AddressBook' and the server's
            ' current time.
            SQL = "INSERT INTO SMS_DETAIL_MASTER(TRANSACTION_ID,MOB_NO,COUNTRY_CODE,GATE_WAY,SENDER_ID,SMS,SENDER_TYPE,DATE,USER_CODE) VALUES(@TRANSACTION_ID,@MOB_NO,@COUNTRY_CODE,@GATE_WAY,@SENDER_ID,@SMS,'AddressBook',GETDATE(),@USER_CODE)"
            cmd.Parameters.AddWithValue("@TRANSACTION_ID", StrResult.Substring(16))
            cmd.Parameters.AddWithValue("@MOB_NO", MobNo)
            cmd.Parameters.AddWithValue("@COUNTRY_CODE", CountryCode)
            cmd.Parameters.AddWithValue("@GATE_WAY", GateWay)
            cmd.Parameters.AddWithValue("@SENDER_ID", TxtMessageTitle.Text.Trim)
            cmd.Parameters.AddWithValue("@SMS", message2)
            cmd.Parameters.AddWithValue("@USER_CODE", USERCODE)
            cmd.CommandText = SQL
            cmd.Connection = ConSydaraBen
            ' The shared connection is opened only around this insert and closed in Finally, so it
            ' is closed again even if the insert throws.
            ConSydaraBen.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                ConSydaraBen.Close()
            End Try
            Message = "OK"
        Catch ex As Exception
            If IDENTICAL = "S" Or IDENTICAL = "T" Then
                TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & ex.Message
                TxtMessageSendFailed.Refresh()
            ElseIf IDENTICAL = "R" Then
                TxtMessageSendFailed.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & ex.Message
                TxtMessageSendFailed.Refresh()
            End If
            Message = "ErrorTry"
        End Try
GotoEnd:
        SendingSMS = Message
    End Function

    ''' <summary>
    ''' Records the outcome of a send in MESSAGE_SEND: modes "S" and "R" update the existing failed
    ''' row, mode "T" inserts a new row, which is what the count in SENDSMS_TODAY_SADHUBHOJAN limits
    ''' to two per receipt.
    ''' </summary>
    Private Sub MessageSendEntry(ByVal MN1 As String, ByVal MN2 As String, ByVal FailedCode As String, ByVal STATUS As String, ByVal TRANSACTIONID As String, ByVal I As Integer)
        Dim cmd As New SqlClient.SqlCommand
        ' Mode "S" keys the update on receipt, donation date and ID from DS_S row I, plus the
        ' current centre and company.
        If IDENTICAL = "S" Then
            SQL = "UPDATE MESSAGE_SEND SET MOB_NO1=@MOB_NO1,MOB_NO2=@MOB_NO2,REASON_CODE=@REASON_CODE,STATUS=@STATUS,TRANSACTION_ID=@TRANSACTION_ID WHERE RECEIPT_NO=@RECEIPT_NO AND DONATION_DATE=@DONATION_DATE AND DONATION_CENTRE=@DONATION_CENTRE AND COMPANY_CODE=@COMPANY_CODE AND ID_NO=@ID_NO"
            cmd.Parameters.AddWithValue("@MOB_NO1", MN1)
            cmd.Parameters.AddWithValue("@MOB_NO2", MN2)
            cmd.Parameters.AddWithValue("@REASON_CODE", FailedCode)
            cmd.Parameters.AddWithValue("@STATUS", STATUS)
            cmd.Parameters.AddWithValue("@TRANSACTION_ID", TRANSACTIONID)
            cmd.Parameters.AddWithValue("@RECEIPT_NO", Trim(DS_S.Tables("FAILEDSMS").Rows(I)("RECEIPT_NO").ToString))
            cmd.Parameters.AddWithValue("@DONATION_DATE", CDate(Trim(DS_S.Tables("FAILEDSMS").Rows(I)("DONATION_DATE").ToString))).DbType = DbType.Date
            cmd.Parameters.AddWithValue("@DONATION_CENTRE", DonationCentreCode)
            cmd.Parameters.AddWithValue("@COMPANY_CODE", company_code)
            cmd.Parameters.AddWithValue("@ID_NO", Trim(DS_S.Tables("FAILEDSMS").Rows(I)("ID_NO").ToString))
        ElseIf IDENTICAL = "R" Then
            SQL = "UPDATE MESSAGE_SEND SET MOB_NO1=@MOB_NO1,MOB_NO2=@MOB_NO2,REASON_CODE=@REASON_CODE,STATUS=@STATUS,TRANSACTION_ID=@TRANSACTION_ID WHERE RECEIPT_NO=@RECEIPT_NO AND DONATION_DATE=@DONATION_DATE AND DONATION_CENTRE=@DONATION_CENTRE AND COMPANY_CODE=@COMPANY_CODE AND ID_NO=@ID_NO"
            cmd.Parameters.AddWithValue("@MOB_NO1", MN1)
            cmd.Parameters.AddWithValue("@MOB_NO2", MN2)
            cmd.Parameters.AddWithValue("@REASON_CODE", FailedCode)
            cmd.Parameters.AddWithValue("@STATUS", STATUS)
            cmd.Parameters.AddWithValue("@TRANSACTION_ID", TRANSACTIONID)
            cmd.Parameters.AddWithValue("@RECEIPT_NO", Trim(DGVFailed.Rows(I).Cells("RECEIPT_NO").Value.ToString))
            cmd.Parameters.AddWithValue("@DONATION_DATE", CDate(Trim(DGVFailed.Rows(I).Cells("DONATION_DATE").Value.ToString))).DbType = DbType.Date
            cmd.Parameters.AddWithValue("@DONATION_CENTRE", DonationCentreCode)
            cmd.Parameters.AddWithValue("@COMPANY_CODE", company_code)
            cmd.Parameters.AddWithValue("@ID_NO", Trim(DGVFailed.Rows(I).Cells("ID_NO").Value.ToString))
        ElseIf IDENTICAL = "T" Then
            ' Mode "T" inserts a row with STATUS 'SEND' and a blank reason code.
            SQL = "INSERT INTO MESSAGE_SEND(ID_NO,RECEIPT_NO,DONATION_DATE,DONATION_CENTRE,COMPANY_CODE,MOB_NO1,MOB_NO2,REASON_CODE,STATUS,TRANSACTION_ID) VALUES(@ID_NO,@RECEIPT_NO,@DONATION_DATE,@DONATION_CENTRE,@COMPANY_CODE,@MOB_NO1,@MOB_NO2,'','SEND',@TRANSACTION_ID)"
            cmd.Parameters.AddWithValue("@ID_NO", Trim(DS_S.Tables("FAILEDSMS").Rows(I)("ID_NO").ToString))
            cmd.Parameters.AddWithValue("@RECEIPT_NO", Trim(DS_S.Tables("FAILEDSMS").Rows(I)("RECEIPT_NO").ToString))
            cmd.Parameters.AddWithValue("@DONATION_DATE", CDate(Trim(DS_S.Tables("FAILEDSMS").Rows(I)("DONATION_DATE").ToString))).DbType = DbType.Date
            cmd.Parameters.AddWithValue("@DONATION_CENTRE", DonationCentreCode)
            cmd.Parameters.AddWithValue("@COMPANY_CODE", company_code)
            cmd.Parameters.AddWithValue("@MOB_NO1", MN1)
            cmd.Parameters.AddWithValue("@MOB_NO2", MN2)
            cmd.Parameters.AddWithValue("@TRANSACTION_ID", TRANSACTIONID)
        End If
        ' With any other mode SQL still holds the last statement assigned elsewhere in the
        ' program, so this runs only where a branch above set it.
        cmd.Connection = ConSydaraBen
        cmd.CommandText = SQL
        cmd.CommandType = CommandType.Text
        Try
            ConSydaraBen.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Database errors are shown in a message box and the send is not retried.
            MessageBox.Show(ex.Message)
        Finally
            ConSydaraBen.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Tries MN1, then MN2, and calls MessageSendEntry only after a send that returns "OK"; failed
    ''' attempts leave MESSAGE_SEND unchanged.
    ''' </summary>
    Private Sub SendSMS(ByVal MN1 As String, ByVal MN2 As String, ByVal CountryCode As String, ByVal Amount As String, ByVal i As Integer)
        Dim M1 As String = ""
        ' A number qualifies when it has 10 or 11 characters and, if it starts with "0", exactly
        ' 11: "09876543210" is sent as "9876543210", "9876543210" as is, and "0987654321" is
        ' skipped.
        If MN1 = "" Or Len(MN1) < 10 Or Len(MN1) > 11 Then
        Else
            If MN1.Substring(0, 1) = "0" And Len(MN1) < 11 Then
            Else
                If MN1.Substring(0, 1) = "0" Then
                    M1 += MN1.Substring(1)
                Else
                    M1 += MN1
                End If
                ' Any result other than "OK" on the first number falls through to the second
                ' number.
                If SendingSMS(M1, CountryCode, Amount, i) = "OK" Then
                    ' The first number goes in MOB_NO1 and MOB_NO2 is stored blank, recording
                    ' which number the message reached.
                    MessageSendEntry(M1, "", "", "SEND", TransactionID, i)
                    GoTo GotoEnd
                End If
            End If
        End If
        ' M1 is cleared so the second number is not appended to the first.
        M1 = ""
        If MN2 = "" Then
        Else
            If Len(MN2) < 10 Or Len(MN2) > 11 Then
            Else
                If MN2.Substring(0, 1) = "0" And Len(MN2) < 11 Then
                Else
                    If MN2.Substring(0, 1) = "0" Then
                        M1 += MN2.Substring(1)
                    Else
                        M1 += MN2
                    End If
                    ' Reaching here means MN1 was invalid or failed; MN2 gets the same length and
                    ' leading-zero rules.
                    Dim AA As String = SendingSMS(M1, CountryCode, Amount, i)
                    If AA = "OK" Then
                        MessageSendEntry("", M1, "", "SEND", TransactionID, i)
                        GoTo GotoEnd
                    ElseIf AA = "ErrorTry" Then
                        ' Gateway and exception failures are already listed by SendingSMS, so the
                        ' method ends without the "Invalid Mobile No" line.
                        Exit Sub
                    ElseIf AA = "Error" Then
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Reached when neither number was attempted on the second pass, whether because MN2 is
        ' blank or invalid, even if MN1 was tried and failed.
        If IDENTICAL = "S" Or IDENTICAL = "T" Then
            TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & "Invalid Mobile No"
            TxtMessageSendFailed.Refresh()
        ElseIf IDENTICAL = "R" Then
            TxtMessageSendFailed.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & "Invalid Mobile No"
            TxtMessageSendFailed.Refresh()
        End If
        Exit Sub
GotoEnd:
    End Sub

    ''' <summary>
    ''' Same number rules and fallback as SendSMS, but for free-text messages to DGVContact rows,
    ''' with no MESSAGE_SEND record.
    ''' </summary>
    Private Sub SendSMS2(ByVal MN1 As String, ByVal MN2 As String, ByVal CountryCode As String, ByVal i As Integer)
        Dim M1 As String = ""
        If MN1 = "" Or Len(MN1) < 10 Or Len(MN1) > 11 Then
        Else
            If MN1.Substring(0, 1) = "0" And Len(MN1) < 11 Then
            Else
                If MN1.Substring(0, 1) = "0" Then
                    M1 += MN1.Substring(1)
                Else
                    M1 += MN1
                End If
                If SendingSMS2(M1, CountryCode, i) = "OK" Then
                    GoTo GotoEnd
                End If
            End If
        End If
        M1 = ""
        If MN2 = "" Then
        Else
            If Len(MN2) < 10 Or Len(MN2) > 11 Then
            Else
                If MN2.Substring(0, 1) = "0" And Len(MN2) < 11 Then
                Else
                    If MN2.Substring(0, 1) = "0" Then
                        M1 += MN2.Substring(1)
                    Else
                        M1 += MN2
                    End If
                    Dim AA As String = SendingSMS2(M1, CountryCode, i)
                    If AA = "OK" Then
                        GoTo GotoEnd
                    ElseIf AA = "ErrorTry" Then
                        Exit Sub
                    ElseIf AA = "Error" Then
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' The name comes from DGVContact row i, which for shared numbers is blank.
        TxtMessageSendFailed.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & "Invalid Mobile No"
        TxtMessageSendFailed.Refresh()
        Exit Sub
GotoEnd:
    End Sub

    ''' <summary>
    ''' Resends every row of DGVFailed in mode "R", then reloads the grid so rows whose MESSAGE_SEND
    ''' status became 'SEND' drop out.
    ''' </summary>
    Private Sub BtnReSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReSendSMS.Click
        If MessageBox.Show("You are sure to Resend SMS ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Panel1.Visible = True
        Panel1.Refresh()
        TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
        TxtMessageSendFailed.Refresh()
        TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."
        TxtMessageSendSuccess.Refresh()
        Dim I As Integer
        For I = 0 To DGVFailed.Rows.Count - 1
            ' Set inside the loop because SendingSMS and SendSMS read it for every row to pick
            ' DGVFailed as their data source.
            IDENTICAL = "R"
            If Trim(DGVFailed.Rows(I).Cells("COUNTRY_CODE").Value.ToString) = "" Then
                TxtMessageSendFailed.Text += vbCrLf & DGVFailed.Rows(I).Cells("DONATOR_NAME").Value.ToString & "    " & "Country Code Not Found"
                TxtMessageSendFailed.Refresh()
            Else
                SendSMS(Trim(DGVFailed.Rows(I).Cells("MOB_NO1").Value.ToString), Trim(DGVFailed.Rows(I).Cells("MOB_NO2").Value.ToString), Trim(DGVFailed.Rows(I).Cells("COUNTRY_CODE").Value.ToString), Trim(DGVFailed.Rows(I).Cells("AMOUNT").Value.ToString), I)
            End If
        Next
        ' Rebinding here is what removes resent rows; successes and failures stay listed in the
        ' result panel.
        FailedSMS()
    End Sub

    ''' <summary>
    ''' Sends the TxtSMS text to one contact and returns "OK", "Error" or "ErrorTry" on the same
    ''' reply rules as SendingSMS, reporting against DGVContact row i.
    ''' </summary>
    Function SendingSMS2(ByVal MobNo As String, ByVal CountryCode As String, ByVal i As Integer) As String
        Dim Message As String
        Dim StrResult As String
        Dim cmd As New SqlClient.SqlCommand
        Try
            Dim ObjProxy As WebProxy
            ObjProxy = New WebProxy(ProxyIP, ProxyPort)
            ObjProxy.Credentials = New NetworkCredential(NetUserName, NetPassword)
            ' The message is read from the text box at each call, so edits during a long send loop
            ' would change later messages.
            Dim mess As String = Trim(TxtSMS.Text)
            ' Both the sender title and the message are URL-escaped here.
            Dim SENDURL As String = "http://sms.mobile-media.in/api/sendsms.php?usr=" & SMSLoginID & "&pass=" & SMSLoginPass & "&mt=0&fl=0&msisdn=" & CountryCode & MobNo & "&gw=" & GateWay & "&sid=" & Uri.EscapeDataString(Trim(TxtMessageTitle.Text)) & "&msg=" & Uri.EscapeDataString(mess)
            Dim WrqReq As WebRequest = WebRequest.Create(SENDURL)
            If VarProxySetting = "On" Then
                WrqReq.Proxy = ObjProxy
            End If
            Dim WrsRes As WebResponse = WrqReq.GetResponse()
            Dim strrdr As StreamReader = New StreamReader(WrsRes.GetResponseStream())
            StrResult = strrdr.ReadLine()
            WrsRes.Close()
            ' Same reply check as SendingSMS: the first 16 characters must read "Transaction ID:
            ' ", and a shorter reply throws into the Catch.
            If StrResult.Substring(0, 16) <> "Transaction ID: " Then
                TxtMessageSendFailed.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & StrResult
                TxtMessageSendFailed.Refresh()
                Message = "Error"
                GoTo GotoEnd
            End If
            ' The success line shows the transaction identifier next to the number.
            TxtMessageSendSuccess.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & MobNo & "    TransactionID =" & StrResult.Substring(16)
            TxtMessageSendSuccess.Refresh()
            TransactionID = StrResult.Substring(16)
            SQL = "INSERT INTO SMS_DETAIL_MASTER(TRANSACTION_ID,MOB_NO,COUNTRY_CODE,GATE_WAY,SENDER_ID,SMS,SENDER_TYPE,DATE,USER_CODE) VALUES(@TRANSACTION_ID,@MOB_NO,@COUNTRY_CODE,@GATE_WAY,@SENDER_ID,@SMS,'AddressBook',GETDATE(),@USER_CODE)"
            cmd.Parameters.AddWithValue("@TRANSACTION_ID", StrResult.Substring(16))
            cmd.Parameters.AddWithValue("@MOB_NO", MobNo)
            cmd.Parameters.AddWithValue("@COUNTRY_CODE", CountryCode)
            cmd.Parameters.AddWithValue("@GATE_WAY", GateWay)
            cmd.Parameters.AddWithValue("@SENDER_ID", TxtMessageTitle.Text.Trim)
            cmd.Parameters.AddWithValue("@SMS", mess)
            cmd.Parameters.AddWithValue("@USER_CODE", USERCODE)
            cmd.CommandText = SQL
            cmd.Connection = ConSydaraBen
            ConSydaraBen.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                ConSydaraBen.Close()
            End Try
            Message = "OK"
        Catch ex As Exception
            TxtMessageSendFailed.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & ex.Message
            TxtMessageSendFailed.Refresh()
            Message = "ErrorTry"
        End Try
GotoEnd:
        SendingSMS2 = Message
    End Function

    ''' <summary>
    ''' The combo box only opens LstGroup, which acts as a multi-select drop-down list.
    ''' </summary>
    Private Sub CmbGroup_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGroup.DropDown
        LstGroup.Visible = True
        LstGroup.Focus()
    End Sub


    ''' <summary>
    ''' Hiding the list on leave closes the drop-down; re-selecting the first entry keeps GetContact
    ''' from running with no group chosen.
    ''' </summary>
    Private Sub LstGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstGroup.Leave
        LstGroup.Visible = False
        If LstGroup.SelectedItems.Count = 0 Then
            LstGroup.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Builds a label such as "A , B" from the selection, or just "All Group" as soon as that entry
    ''' is found.
    ''' </summary>
    Private Sub LstGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstGroup.SelectedIndexChanged
        LblGroup.Text = ""
        For Each itm As String In LstGroup.SelectedItems
            If Trim(itm) = "All Group" Then
                LblGroup.Text = "All Group"
                Exit Sub
            End If
            If LblGroup.Text = "" Then
                LblGroup.Text += itm.ToString()
            Else
                LblGroup.Text += " , " & itm.ToString()
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Reloads contacts using the groups currently selected in LstGroup.
        GetContact()
    End Sub

    ''' <summary>
    ''' Uses Excel only to list sheet names; the rows themselves are read by LoadRecords through OLE
    ''' DB.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        GrpSheetName.Visible = False
        DeleteColumns()
        Dim openfile As New OpenFileDialog
        With openfile
            .Title = "Select Excel file of Contact Number"
            .Filter = "Excel File (*.xls;*.xlsx)|*.xls;*.xlsx"
        End With
        Dim SH As Excel.Worksheet
        If openfile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            myPath = openfile.FileName
            Dim ObjExcel As Excel.Application
            Dim ObjWb As Excel.Workbook
            ' Late-bound creation starts a separate Excel process, which Quit and ReleaseComObject
            ' below end.
            ObjExcel = CreateObject("Excel.Application")
            ObjWb = ObjExcel.Workbooks.Open(myPath)
            CmbSheetName.Items.Clear()
            For Each SH In ObjWb.Worksheets
                CmbSheetName.Items.Add(SH.Name)
            Next
            CmbSheetName.SelectedIndex = 0
            ' A single-sheet workbook loads at once; with several sheets the picker panel is shown
            ' and BtnLoad_Click loads the chosen one.
            If ObjWb.Worksheets.Count = 1 Then
                ' The workbook is closed before LoadRecords opens the same file through OLE DB.
                ObjExcel.Workbooks.Close()
                LoadRecords()
            Else
                ObjExcel.Workbooks.Close()
                GrpSheetName.Visible = True
            End If
            ObjExcel.Quit()
            If System.Runtime.InteropServices.Marshal.IsComObject(ObjExcel) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ObjExcel)
        End If
    End Sub

    Private Sub LoadRecords()
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As OleDbConnection
        ' The ACE provider reads .xls and .xlsx through the Excel 12.0 property; the first row is
        ' taken as column names.
        cn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & myPath & ";Extended Properties=Excel 12.0;")
        Try
            ' The sheet name is placed in brackets with a trailing "$", which is how the provider
            ' names a whole worksheet.
            da = New OleDbDataAdapter("select * from [" & CmbSheetName.Text.Trim & "$]", cn)
            da.Fill(ds)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        ' Arr_Col(0) to Arr_Col(3) flag whether DONATOR_NAME, MOB_NO1, MOB_NO2 and COUNTRY_CODE
        ' were found; header matching ignores case and surrounding spaces.
        Dim Arr_Col(3), i As Int16
        For i = 0 To ds.Tables(0).Columns.Count - 1
            If UCase(Trim(ds.Tables(0).Columns(i).ToString)) = "DONATOR_NAME" Then
                Arr_Col(0) = 1
            ElseIf UCase(Trim(ds.Tables(0).Columns(i).ToString)) = "MOB_NO1" Then
                Arr_Col(1) = 1
            ElseIf UCase(Trim(ds.Tables(0).Columns(i).ToString)) = "MOB_NO2" Then
                Arr_Col(2) = 1
            ElseIf UCase(Trim(ds.Tables(0).Columns(i).ToString)) = "COUNTRY_CODE" Then
                Arr_Col(3) = 1
            Else
                Continue For
            End If
        Next
        ' Only the first missing column is reported, and the grid keeps what it showed before.
        If Arr_Col(0) = 0 Then
            MessageBox.Show("DONATOR_NAME not Found in atteched file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Arr_Col(1) = 0 Then
            MessageBox.Show("MOB_NO1 not Found in atteched file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Arr_Col(2) = 0 Then
            MessageBox.Show("MOB_NO2 not Found in atteched file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Arr_Col(3) = 0 Then
            MessageBox.Show("COUNTRY_CODE not Found in atteched file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Arr_Col(0) = 0
            Arr_Col(1) = 0
            Arr_Col(2) = 0
            Arr_Col(3) = 0
        End If
        ' Bound through the table's DataView, which ToolStripMenuItem1_Click checks for when
        ' adding a row.
        DGVContact.DataSource = ds.Tables(0).DefaultView
        DGVContact.Columns("DONATOR_NAME").Width = 250
        GrpSheetName.Visible = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Clears the binding and adds four editable columns by hand so numbers can be typed in;
    ''' DeleteColumns removes them again before any rebinding.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        DGVContact.DataMember = Nothing
        DGVContact.DataSource = Nothing
        DeleteColumns()
        DGVContact.Columns.Add("DONATOR_NAME", "DONATOR_NAME")
        DGVContact.Columns.Add("COUNTRY_CODE", "COUNTRY_CODE")
        DGVContact.Columns.Add("MOB_NO1", "MOB_NO1")
        DGVContact.Columns.Add("MOB_NO2", "MOB_NO2")
        ' Five values fill the tick-box column and the four new columns; the tick starts cleared.
        DGVContact.Rows.Add(False, "", "", "", "")
        DGVContact.Columns("DONATOR_NAME").Width = 250
    End Sub

    ''' <summary>
    ''' Removes the four contact columns by name, wherever they are, so only the tick-box column is
    ''' left for the next binding.
    ''' </summary>
    Private Sub DeleteColumns()
        Dim i As Int16
        Dim LastIndex As Int16 = DGVContact.Columns.Count - 1
        i = 0
        ' After each removal the column count changes, so the scan restarts and LastIndex is
        ' recomputed; because i is then incremented, the restart resumes from index 1.
        Do Until i > LastIndex
            If UCase(Trim(DGVContact.Columns(i).Name)) = "DONATOR_NAME" Then
                DGVContact.Columns.Remove("DONATOR_NAME")
                i = 0
                LastIndex = DGVContact.Columns.Count - 1
            ElseIf UCase(Trim(DGVContact.Columns(i).Name)) = "MOB_NO1" Then
                DGVContact.Columns.Remove("MOB_NO1")
                i = 0
                LastIndex = DGVContact.Columns.Count - 1
            ElseIf UCase(Trim(DGVContact.Columns(i).Name)) = "MOB_NO2" Then
                DGVContact.Columns.Remove("MOB_NO2")
                i = 0
                LastIndex = DGVContact.Columns.Count - 1
            ElseIf UCase(Trim(DGVContact.Columns(i).Name)) = "COUNTRY_CODE" Then
                DGVContact.Columns.Remove("COUNTRY_CODE")
                i = 0
                LastIndex = DGVContact.Columns.Count - 1
            End If
            i += 1
        Loop
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' An unbound grid takes rows directly; a bound grid takes them only through its DataTable.
        If DGVContact.DataSource Is Nothing Then
            DGVContact.Rows.Add(False, "", "", "", "")
        Else
            Dim Table As DataTable
            ' Excel data is bound as a DataView, database data as a DataSet with DataMember, so
            ' both shapes are handled.
            If TypeOf DGVContact.DataSource Is DataView Then
                Table = DirectCast(DGVContact.DataSource, DataView).Table
            Else
                Table = DirectCast(DGVContact.DataSource, DataSet).Tables(DGVContact.DataMember)
            End If
            Table.Rows.Add(Table.NewRow())
        End If
    End Sub

    Private Sub RemoveRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveRowToolStripMenuItem.Click
        Try
            If DGVContact.Rows.Count = 0 Then
                MessageBox.Show("No any Item for Deletion", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If DGVContact.SelectedCells.Count = 0 Then
                MessageBox.Show("Must be Select a row", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim SelectedRow As DataGridViewRow
            ' Only fully selected rows are removed; a selection of single cells passes the check
            ' above but removes nothing, and any exception ends the handler silently.
            For Each SelectedRow In DGVContact.SelectedRows
                DGVContact.Rows.Remove(SelectedRow)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TotalSelected()
        Dim i As Integer
        Dim TotalRows As Double = 0
        For i = 0 To DGVContact.RowCount - 1
            ' Counts ticked rows on each mouse release, since the tick box itself raises no count
            ' update.
            If DGVContact.Rows(i).Cells(0).Value = True Then
                TotalRows += 1
            End If
        Next
        LblSelectedContacts.Text = TotalRows
        i = 0
        Exit Sub
    End Sub

    Private Sub DGVContact_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVContact.MouseUp
        TotalSelected()
    End Sub

    Private Sub BtnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHide.Click
        GrbMessageFailed.Visible = False
        LblShowResendIcon.Visible = True
    End Sub

    Private Sub LblShowResendIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblShowResendIcon.Click
        GrbMessageFailed.Visible = True
        LblShowResendIcon.Visible = False
    End Sub

    Private Sub TxtSMS_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSMS.KeyUp
        LblChar.Text = TxtSMS.Text.Length
        ' The remaining count is LblSMSLength minus the typed length, both read from label text:
        ' with 160 and 25 typed, 135 is shown.
        LblLeftCharacter.Text = LblSMSLength.Text.Trim - LblChar.Text.Trim
    End Sub

    Private Sub BtnCloseSheetPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseSheetPanel.Click
        GrpSheetName.Visible = False
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        ' Loads the sheet picked in CmbSheetName from the workbook saved in myPath.
        LoadRecords()
    End Sub
End Class
