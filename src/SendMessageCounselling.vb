Imports ITDepartment.Module1
Imports System.Net
Imports System.NET.Mail
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.ComponentModel

''' <summary>
''' A form for sending SMS to donors and contacts through an HTTP SMS gateway behind a proxy. The
''' IDENTICAL field chooses between three message modes. Contacts come from the database, an Excel
''' sheet or rows typed in by hand, and are listed in DGVContact, where column 0 holds the per-row
''' send tick.
''' </summary>
Public Class SendMessageCounselling
    ''' <summary>
    ''' Holds the text after "Transaction ID: " from the last accepted gateway reply. SendingSMS and
    ''' SendingSMS2 set it, and SendSMS passes it on to MessageSendEntry right after a successful
    ''' send.
    ''' </summary>
    Dim TransactionID As String
    ''' <summary>
    ''' Adapter and dataset shared by the Sadhu Bhojan modes "S" and "T". SendingSMS,
    ''' MessageSendEntry and SendSMS read its FAILEDSMS table by the same row index i, so it must
    ''' not be refilled while a send loop runs.
    ''' </summary>
    Dim ADP_S As New SqlDataAdapter
    Dim DS_S As New DataSet
    ''' <summary>
    ''' Mode flag: "S" resends failed Sadhu Bhojan messages, "T" sends today's Sadhu Bhojan notices,
    ''' and "R" resends failed donation thank-you messages. It picks the message text, the source of
    ''' donor names (DS_S or DGVFailed) and whether MessageSendEntry inserts or updates.
    ''' </summary>
    Dim IDENTICAL As String
    ''' <summary>
    ''' Excel file path chosen in LinkLabel1_LinkClicked; LoadRecords reads it later, including when
    ''' it runs from BtnLoad after a sheet is picked.
    ''' </summary>
    Dim myPath As String

    Private Sub SendMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Fills LstGroup with the trimmed type of every active group, in the order the query returns
    ''' them.
    ''' </summary>
    Private Sub GroupType()
        SQL = "select group_type from group_master where active='Y'"
        Dim ADP As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DS As New DataSet
        ADP.Fill(DS, "GROUP_MASTER")
        For Each DR As DataRow In DS.Tables("GROUP_MASTER").Rows
            LstGroup.Items.Add(Trim(DR("GROUP_TYPE").ToString))
        Next
        ADP = Nothing
        DS = Nothing
        ' Selecting index 0 throws if the list is still empty at this point.
        LstGroup.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the sender title for the current company into TxtMessageTitle; the gateway later uses
    ''' that box as the sender ID.
    ''' </summary>
    Private Sub MessageTitle()

        SQL = "SELECT MESSAGE_TITLE FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE"
        Dim ADP As New SqlDataAdapter(SQL, ConSydaraBen)
        ADP.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        Dim DS As New DataSet
        ADP.Fill(DS, "COMPANY_NAME_MASTER")
        ' Rows(0) requires a COMPANY_NAME_MASTER row for company_code; with none, this line
        ' throws.
        TxtMessageTitle.Text = (Trim(DS.Tables("COMPANY_NAME_MASTER").Rows(0)("MESSAGE_TITLE").ToString))
        ADP = Nothing
        DS = Nothing
    End Sub

    ''' <summary>
    ''' Sends the Sadhu Bhojan notice for every donation due by today that still needs one, and
    ''' records each accepted send as a new MESSAGE_SEND row.
    ''' </summary>
    Private Sub SENDSMS_TODAY_SADHUBHOJAN()

        ' Runs only from 15:00 on: at 14:59 Hour(Now) is 14 and the method returns at once; at
        ' 15:00 it goes on.
        If Hour(Now) < 15 Then Exit Sub

        ' Picks donations with a Sadhu Bhojan date up to today, donation status NULL, and at least
        ' one mobile number filled in. A receipt is dropped once MESSAGE_SEND holds two or more
        ' rows for it, which limits each receipt to at most two recorded attempts.
        SQL = "SELECT D.DONATOR_NAME,D.AMOUNT,DIS.COUNTRY_CODE,S.ID_NO,S.RECEIPT_NO,S.DONATION_DATE,G.MOB_NO1,G.MOB_NO2,S.BHOJAN_DATE,S.DONATION_CENTRE,S.COMPANY_CODE,D.REMARK FROM SADHU_BHOJAN_TABLE S INNER JOIN DONATION_DB D ON S.ID_NO=D.ID_NO INNER JOIN SYDARA_DB G ON G.ID_NO=S.ID_NO INNER JOIN DISTRICT_MASTER DIS ON G.DISTRICT=DIS.DISTRICT_CODE WHERE S.DONATION_CENTRE=@DONATION_CENTRE AND S.COMPANY_CODE=@COMPANY_CODE AND S.BHOJAN_DATE<=@BHOJAN_DATE AND D.STATUS IS NULL AND S.RECEIPT_NO=D.RECIEPT_NO AND S.DONATION_DATE=D.DONATION_DATE AND S.COMPANY_CODE=D.COMPANY_CODE AND S.DONATION_CENTRE=D.DONATION_CENTRE AND S.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM MESSAGE_SEND WHERE (SELECT COUNT(*) FROM MESSAGE_SEND WHERE RECEIPT_NO=S.RECEIPT_NO)>=2) AND NOT (G.MOB_NO1='' AND G.MOB_NO2='')"

        ADP_S = New SqlDataAdapter(SQL, ConSydaraBen)
        ADP_S.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        ADP_S.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        ' The DbType is set to Date so the comparison uses today's date with no time part.
        ADP_S.SelectCommand.Parameters.AddWithValue("@BHOJAN_DATE", Date.Today).DbType = DbType.Date
        DS_S = New DataSet
        ADP_S.Fill(DS_S, "FAILEDSMS")
        If DS_S.Tables("FAILEDSMS").Rows.Count <> 0 Then
            ' Mode "T" makes SendingSMS build the dated notice with the REMARK purpose, and makes
            ' MessageSendEntry insert instead of update.
            IDENTICAL = "T"
            TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
            TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."

            ' The loop index i is passed down to SendSMS and on to SendingSMS and
            ' MessageSendEntry, which read the same DS_S row for name, dates and receipt.
            For i As Integer = 0 To DS_S.Tables("FAILEDSMS").Rows.Count - 1
                ' A donor whose district has no country code is listed as failed and no send is
                ' tried.
                If Trim(DS_S.Tables("FAILEDSMS").Rows(i)("COUNTRY_CODE").ToString) = "" Then
                    TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    Country Code Not Found"
                Else
                    SendSMS(Trim(DS_S.Tables("FAILEDSMS").Rows(i)("MOB_NO1").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("MOB_NO2").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("COUNTRY_CODE").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("AMOUNT").ToString), i)
                End If
            Next
            ' Panel1 shows the success and failure logs once the loop has finished.
            Panel1.Visible = True
        Else

        End If


    End Sub

    ''' <summary>
    ''' Resends Sadhu Bhojan messages whose MESSAGE_SEND status is FAILED, so that a success updates
    ''' the existing row instead of adding one.
    ''' </summary>
    Private Sub FailedSadhuBhojan()

        ' Keeps failed sends whose receipt number also appears among failed sends matched to
        ' SADHU_BHOJAN_TABLE. FailedSMS uses NOT IN on the same subquery, so the two queries split
        ' the failed rows by receipt number.
        SQL = "SELECT S.BHOJAN_DATE,M.ID_NO,M.RECEIPT_NO,M.DONATION_DATE,D.DONATOR_NAME,D.AMOUNT,DIS.COUNTRY_CODE,G.MOB_NO1,G.MOB_NO2 FROM MESSAGE_SEND M INNER JOIN SYDARA_DB G ON M.ID_NO=G.ID_NO INNER JOIN DONATION_DB D ON D.ID_NO=M.ID_NO INNER JOIN DISTRICT_MASTER DIS ON DIS.DISTRICT_CODE=G.DISTRICT INNER JOIN SADHU_BHOJAN_TABLE S ON S.ID_NO=M.ID_NO AND M.RECEIPT_NO=S.RECEIPT_NO AND M.DONATION_DATE = S.DONATION_DATE And M.DONATION_CENTRE = S.DONATION_CENTRE And M.COMPANY_CODE = S.COMPANY_CODE WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=D.RECIEPT_NO AND M.DONATION_DATE=D.DONATION_DATE AND M.DONATION_CENTRE=D.DONATION_CENTRE AND M.COMPANY_CODE = D.COMPANY_CODE And D.STATUS Is NULL AND M.DONATION_CENTRE=@DONATION_CENTRE AND M.COMPANY_CODE=@COMPANY_CODE AND M.RECEIPT_NO IN (SELECT M.RECEIPT_NO FROM MESSAGE_SEND M,SADHU_BHOJAN_TABLE S WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=S.RECEIPT_NO AND M.DONATION_DATE=S.DONATION_DATE AND M.DONATION_CENTRE=S.DONATION_CENTRE AND M.COMPANY_CODE=S.COMPANY_CODE AND M.RECEIPT_NO=S.RECEIPT_NO)  AND NOT (G.MOB_NO1='' AND G.MOB_NO2='') ORDER BY D.DONATION_DATE DESC"

        ADP_S = New SqlDataAdapter(SQL, ConSydaraBen)
        ADP_S.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        ADP_S.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        DS_S = New DataSet
        ADP_S.Fill(DS_S, "FAILEDSMS")
        If DS_S.Tables("FAILEDSMS").Rows.Count <> 0 Then
            ' Mode "S" uses the invitation wording and the UPDATE branch of MessageSendEntry.
            IDENTICAL = "S"
            TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
            TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."

            For i As Integer = 0 To DS_S.Tables("FAILEDSMS").Rows.Count - 1
                If Trim(DS_S.Tables("FAILEDSMS").Rows(i)("COUNTRY_CODE").ToString) = "" Then
                    TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    Country Code Not Found"
                Else
                    SendSMS(Trim(DS_S.Tables("FAILEDSMS").Rows(i)("MOB_NO1").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("MOB_NO2").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("COUNTRY_CODE").ToString), Trim(DS_S.Tables("FAILEDSMS").Rows(i)("AMOUNT").ToString), i)
                End If
            Next
            Panel1.Visible = True
        Else

        End If

    End Sub

    ''' <summary>
    ''' Lists failed thank-you messages (failed sends not tied to a Sadhu Bhojan receipt) in
    ''' DGVFailed for BtnReSendSMS, and hides the group box when there are none.
    ''' </summary>
    Private Sub FailedSMS()

        ' The newest donations come first because of ORDER BY DONATION_DATE DESC; BtnReSendSMS
        ' walks the grid in this order.
        SQL = "SELECT M.ID_NO,M.RECEIPT_NO,M.DONATION_DATE,D.DONATOR_NAME,D.AMOUNT,DIS.COUNTRY_CODE,G.MOB_NO1,G.MOB_NO2 FROM MESSAGE_SEND M INNER JOIN SYDARA_DB G ON M.ID_NO=G.ID_NO INNER JOIN DONATION_DB D ON D.ID_NO=M.ID_NO INNER JOIN DISTRICT_MASTER DIS ON DIS.DISTRICT_CODE=G.DISTRICT WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=D.RECIEPT_NO AND M.DONATION_DATE=D.DONATION_DATE AND M.DONATION_CENTRE=D.DONATION_CENTRE AND M.COMPANY_CODE = D.COMPANY_CODE And D.STATUS Is NULL AND M.DONATION_CENTRE=@DONATION_CENTRE AND M.COMPANY_CODE=@COMPANY_CODE AND M.RECEIPT_NO NOT IN (SELECT M.RECEIPT_NO FROM MESSAGE_SEND M,SADHU_BHOJAN_TABLE S WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=S.RECEIPT_NO AND M.DONATION_DATE=S.DONATION_DATE AND M.DONATION_CENTRE=S.DONATION_CENTRE AND M.COMPANY_CODE=S.COMPANY_CODE AND M.RECEIPT_NO=S.RECEIPT_NO) AND NOT (G.MOB_NO1='' AND G.MOB_NO2='') ORDER BY D.DONATION_DATE DESC"

        Dim ADP As New SqlDataAdapter(SQL, ConSydaraBen)
        ADP.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        ADP.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        Dim DS As New DataSet
        ADP.Fill(DS, "FAILEDSMS")
        ' DGVFailed row i lines up with table row i only while the grid stays unsorted, and
        ' SendingSMS and MessageSendEntry both depend on that in mode "R".
        DGVFailed.DataSource = DS
        DGVFailed.DataMember = ("FAILEDSMS")
        If DS.Tables("FAILEDSMS").Rows.Count = 0 Then
            GrbMessageFailed.Visible = False
        Else
            GrbMessageFailed.Visible = True
            ' Column widths are set only in this branch, after the grid has created its columns
            ' from the bound table.
            DGVFailed.Columns("DONATOR_NAME").Width = 250
            DGVFailed.Columns("ID_NO").Width = 70
            DGVFailed.Columns("COUNTRY_CODE").Width = 50
            DGVFailed.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If
        ADP = Nothing
        DS = Nothing
    End Sub

    ''' <summary>
    ''' Loads the active contacts of the selected groups into DGVContact and shows how many rows
    ''' came back.
    ''' </summary>
    Private Sub GetContact()
        ' The named columns added by a previous manual or Excel load are removed first, so binding
        ' does not end up with duplicate column names.
        DeleteColumns()
        DGVContact.DataSource = Nothing
        Dim Str As String = ""
        Dim J As Int16 = 0
        Dim Groups As New List(Of String)
        ' Builds a parameter list. With groups A, B and C selected, Str becomes " AND G.GROUP_TYPE
        ' IN (@GROUP0,@GROUP1,@GROUP2)", and Groups holds the matching values for the loop that
        ' binds the parameters.
        For Each Group As String In LstGroup.SelectedItems
            ' If "All Group" is the first selected item, Str stays empty and every active group is
            ' loaded.
            If Trim(Group) = "All Group" Then
                Exit For
            Else
                If J = 0 Then
                    Str += " AND G.GROUP_TYPE IN (@GROUP" & J
                    Groups.Add(Group)
                    J += 1
                    If LstGroup.SelectedItems.Count = 1 Then
                        Str += ")"
                    End If
                Else
                    Str += ",@GROUP" & J
                    Groups.Add(Group)
                    If J = LstGroup.SelectedItems.Count - 1 Then
                        Str += ")"
                    End If
                    J += 1
                End If
            End If
        Next
        ' First half: contacts whose MOB_NO1 is unique among all contacts, with full details.
        SQL = "SELECT G.MOB_NO1,G.MOB_NO2,G.NAME AS DONATOR_NAME,G.NEXT_OF_KIN,D.COUNTRY_CODE,G.VILLEGE_POST AS ADDRESS1,G.ID_NO FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE WHERE G.ACTIVE='Y' AND NOT (G.MOB_NO1='' AND G.MOB_NO2='') AND (SELECT COUNT(*) FROM SYDARA_DB WHERE MOB_NO1=G.MOB_NO1)=1"
        SQL += Str
        ' Second half: each MOB_NO1 shared by more than one contact appears once, with blank name,
        ' kin, address and ID, so a shared phone gets one message. The same group filter and
        ' parameter names apply to both halves.
        SQL += " UNION ALL SELECT DISTINCT G.MOB_NO1,'' AS MOB_NO2,'' AS DONATOR_NAME,'' AS NEXT_OF_KIN,D.COUNTRY_CODE,''AS ADDRESS1,'' AS ID_NO FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE WHERE G.ACTIVE='Y' AND NOT (G.MOB_NO1='' AND G.MOB_NO2='') AND (SELECT COUNT(*) FROM SYDARA_DB WHERE MOB_NO1=G.MOB_NO1)>1"
        SQL += Str
        Str = Nothing
        Dim ADP As New SqlDataAdapter(SQL, ConSydaraBen)
        ' Each placeholder @GROUPk is bound to Groups(k), so the SQL text and the values stay in
        ' step by index.
        For K As Integer = 0 To Groups.Count - 1
            ADP.SelectCommand.Parameters.AddWithValue("@GROUP" & K, Groups(K))
        Next
        Dim DS As New DataSet
        ADP.Fill(DS, "CONTACT")
        DGVContact.DataSource = DS
        DGVContact.DataMember = ("CONTACT")
        LblTotalContact.Text = DS.Tables("CONTACT").Rows.Count
        DS = Nothing
        ADP = Nothing
        DGVContact.Columns("COUNTRY_CODE").Width = 50
        DGVContact.Columns("DONATOR_NAME").Width = 250
        DGVContact.Columns("ADDRESS1").Width = 200
        DGVContact.Columns("NEXT_OF_KIN").Width = 150
        ' In a descending sort the shared-number rows, whose names are blank, come last.
        DGVContact.Sort(DGVContact.Columns("DONATOR_NAME"), System.ComponentModel.ListSortDirection.Descending)
        Dim ColCount As Int16
        ' The loop starts at 1, so only column 0 (the tick column) stays editable.
        For ColCount = 1 To DGVContact.Columns.Count - 1
            DGVContact.Columns(ColCount).ReadOnly = True
        Next
        ColCount = 0
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ticks or clears every row. LblSelectedContacts shows the full row count or 0, and it is left
    ''' unchanged when the grid has no rows.
    ''' </summary>
    Private Sub ChkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSelectAll.CheckedChanged
        Dim i As Integer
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

    ''' <summary>
    ''' Resets the message box and the counters; 160 is written straight into the
    ''' remaining-characters label.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtSMS.Clear()
        LblChar.Text = 0
        LblLeftCharacter.Text = 160
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Checks the input, asks for confirmation, and starts Timer1. The actual sending happens in
    ''' Timer1_Tick.
    ''' </summary>
    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        If Trim(TxtMessageTitle.Text) = "" Then
            MessageBox.Show("Blank SMS Title not allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMessageTitle.Focus()
            Exit Sub
        End If

        ' VB's Trim strips spaces but not line breaks, so a message made only of empty lines gets
        ' past this check. The line-by-line check below then catches it.
        If Trim(TxtSMS.Text) = "" Then
            MessageBox.Show("Blank SMS not allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSMS.Focus()
            Exit Sub
        End If
        Dim ChkingBlankSpace As String = ""

        For Each Str As String In TxtSMS.Lines()
            If Trim(Str) <> "" Then
                ChkingBlankSpace += Str
            End If
        Next
        If Trim(ChkingBlankSpace) = "" Then
            MessageBox.Show("Blank SMS not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtSMS.Clear()
            TxtSMS.Focus()
            Exit Sub
        End If
        ChkingBlankSpace = Nothing

        Dim i As Int32
        Dim J As Int16 = 0
        ' Stops at the first ticked row; J only records whether any row is ticked.
        For i = 0 To DGVContact.Rows.Count - 1
            If DGVContact.Rows(i).Cells(0).Value = True Then
                J = 1
                Exit For
            End If
        Next
        If J = 0 Then
            MessageBox.Show("Any Contact no is not Selected" & vbCrLf & "      Message Sending failed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("You are sure to Send SMS ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
            TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."
            PictureBox1.Visible = True
            ' Because sending runs on the timer tick, this handler returns first, and the form can
            ' show PictureBox1 before the blocking send loop starts.
            Timer1.Enabled = True
        End If
    End Sub

    Rem -------------- BEGIN SENDING SMS -------------------
    Public Function SendingSMS(ByVal MobNo As String, ByVal CountryCode As String, ByVal Amount As String, ByVal i As Integer) As String
        ' Sends one templated message to CountryCode & MobNo. It returns "OK" when the gateway
        ' accepts it, "Error" when the gateway replies with other text, and "ErrorTry" when an
        ' exception is thrown. In each case it appends a line to the matching log box.
        Try
            Rem ---------------------- Define Network Path ----------------------------
            Dim WebProxy As New WebProxy(ProxyIP, ProxyPort)
            ' Every request goes through the configured proxy with network credentials from the
            ' shared settings.
            WebProxy.Credentials = New System.Net.NetworkCredential(NetUserName, NetPassword)
            Rem ---------------------- Define Network Path -----------------------------
            Dim Data As String
            Data = ""
            ' IDENTICAL selects the template; the "S" and "T" texts take BHOJAN_DATE, and "T" also
            ' takes REMARK, from DS_S row i.
            If IDENTICAL = "S" Then
                Data = "Sadhu Bhojan will be arrange on your behalf on " & CDate(Trim(DS_S.Tables("FAILEDSMS").Rows(i)("BHOJAN_DATE").ToString)).Date & " . You are cordially invited. Gurudev bless you. Thanks"
            ElseIf IDENTICAL = "R" Then
                ' Mode "R" reads the company shortcut for the thank-you text on every call. It
                ' also overwrites TxtMessageTitle, so the sender ID comes from the database and
                ' not from what was typed.
                Dim CompanyShortCut As String
                SQL = "SELECT COMPANY_SHORTCUT,MESSAGE_TITLE FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE"
                Dim ADP1 As New SqlDataAdapter(SQL, ConSydaraBen)
                ADP1.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
                Dim DS1 As New DataSet
                ADP1.Fill(DS1, "COMPANY_NAME_MASTER")
                CompanyShortCut = (Trim(DS1.Tables("COMPANY_NAME_MASTER").Rows(0)("COMPANY_SHORTCUT").ToString))
                TxtMessageTitle.Text = Trim(DS1.Tables("COMPANY_NAME_MASTER").Rows(0)("MESSAGE_TITLE").ToString)
                ADP1 = Nothing
                DS1 = Nothing
                Data = "Thank you very much for your kind donation of Rs. " & Amount & " in our " & CompanyShortCut & ". Gurudev bless you. Thanks"
            ElseIf IDENTICAL = "T" Then
                Data = "Sadhu Bhojan arrange on your behalf on " & CDate(Trim(DS_S.Tables("FAILEDSMS").Rows(i)("BHOJAN_DATE").ToString)).Date & ". For the purpose of " & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("REMARK").ToString) & ".Gurudev bless you. Thanks"
            End If

            ' The number is country code and mobile number joined with no separator. Every value
            ' goes through UrlValue, so spaces and symbols in the title or message arrive intact
            ' as query values.
            Dim Url As String = "http://sms.mobile-media.in/api/sendsms.php?usr=" & UrlValue(SMSLoginID) & "&pass=" & UrlValue(SMSLoginPass) & "&mt=0&fl=0&msisdn=" & UrlValue(CountryCode & MobNo) & "&gw=" & UrlValue(GateWay) & "&sid=" & UrlValue(Trim(TxtMessageTitle.Text)) & "&msg=" & UrlValue(Data)
            Dim WebsiteStream As System.Net.WebRequest = System.Net.WebRequest.Create(Url) ' Proxy :- Create Network Path
            WebsiteStream.Proxy = WebProxy
            Dim ReaderValue As String = Nothing
            Using WebsiteResponse As WebResponse = WebsiteStream.GetResponse()
                Using Reader As StreamReader = New StreamReader(WebsiteResponse.GetResponseStream())
                    ' Only the first line of the reply is read; it carries the whole status.
                    ReaderValue = Reader.ReadLine()
                End Using
            End Using
            ' The first 16 characters must equal "Transaction ID: " exactly. A reply that is
            ' shorter or empty makes Substring throw, and the Catch below then returns "ErrorTry".
            If ReaderValue.Substring(0, 16) <> "Transaction ID: " Then
                If IDENTICAL = "S" Or IDENTICAL = "T" Then
                    TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & ReaderValue
                ElseIf IDENTICAL = "R" Then
                    TxtMessageSendFailed.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & ReaderValue
                End If
                Return "Error"
            End If
            If IDENTICAL = "S" Or IDENTICAL = "T" Then
                TxtMessageSendSuccess.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & MobNo
            ElseIf IDENTICAL = "R" Then
                TxtMessageSendSuccess.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & MobNo
            End If
            ' Whatever follows the 16-character prefix is kept for MessageSendEntry.
            TransactionID = ReaderValue.Substring(16)

            Return "OK"
        Catch ex As Exception
            ' The exception message goes into the failure log under the donor's name, taken from
            ' the same source the mode uses.
            If IDENTICAL = "S" Or IDENTICAL = "T" Then
                TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & ex.Message
            ElseIf IDENTICAL = "R" Then
                TxtMessageSendFailed.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & ex.Message
            End If
            Return "ErrorTry"
        End Try
    End Function


    ''' <summary>
    ''' Records an accepted send in MESSAGE_SEND. Modes "S" and "R" update the row that failed
    ''' before, found by receipt, donation date, centre, company and ID. Mode "T" inserts a new row.
    ''' MN1 or MN2 records which of the two numbers was used.
    ''' </summary>
    Private Sub MessageSendEntry(ByVal MN1 As String, ByVal MN2 As String, ByVal FailedCode As String, ByVal STATUS As String, ByVal TRANSACTIONID As String, ByVal I As Integer)
        Dim cmd1 As New SqlCommand
        If IDENTICAL = "S" Then
            ' The donation date is put into the SQL as an MM/dd/yyyy literal built from the DS_S
            ' row. The other keys are passed as parameters.
            SQL = "UPDATE MESSAGE_SEND SET MOB_NO1=@MOB_NO1,MOB_NO2=@MOB_NO2,REASON_CODE=@REASON_CODE,STATUS=@STATUS,TRANSACTION_ID=@TRANSACTION_ID WHERE RECEIPT_NO=@RECEIPT_NO AND DONATION_DATE='" & CDate(Trim(DS_S.Tables("FAILEDSMS").Rows(I)("DONATION_DATE").ToString)).ToString("MM/dd/yyyy") & "' AND DONATION_CENTRE=@DONATION_CENTRE AND COMPANY_CODE=@COMPANY_CODE AND ID_NO=@ID_NO"
            cmd1.Parameters.AddWithValue("@RECEIPT_NO", Trim(DS_S.Tables("FAILEDSMS").Rows(I)("RECEIPT_NO").ToString))
            cmd1.Parameters.AddWithValue("@ID_NO", Trim(DS_S.Tables("FAILEDSMS").Rows(I)("ID_NO").ToString))
        ElseIf IDENTICAL = "R" Then
            ' In mode "R" the keys come from DGVFailed row I, which must still be the row that was
            ' just sent.
            SQL = "UPDATE MESSAGE_SEND SET MOB_NO1=@MOB_NO1,MOB_NO2=@MOB_NO2,REASON_CODE=@REASON_CODE,STATUS=@STATUS,TRANSACTION_ID=@TRANSACTION_ID WHERE RECEIPT_NO=@RECEIPT_NO AND DONATION_DATE='" & CDate(Trim(DGVFailed.Rows(I).Cells("DONATION_DATE").Value.ToString)).ToString("MM/dd/yyyy") & "' AND DONATION_CENTRE=@DONATION_CENTRE AND COMPANY_CODE=@COMPANY_CODE AND ID_NO=@ID_NO"
            cmd1.Parameters.AddWithValue("@RECEIPT_NO", Trim(DGVFailed.Rows(I).Cells("RECEIPT_NO").Value.ToString))
            cmd1.Parameters.AddWithValue("@ID_NO", Trim(DGVFailed.Rows(I).Cells("ID_NO").Value.ToString))
        ElseIf IDENTICAL = "T" Then
            ' The insert fixes REASON_CODE to an empty string and STATUS to 'SEND'. A new row for
            ' a receipt also counts toward the two-row limit in SENDSMS_TODAY_SADHUBHOJAN.
            SQL = "INSERT INTO MESSAGE_SEND(ID_NO,RECEIPT_NO,DONATION_DATE,DONATION_CENTRE,COMPANY_CODE,MOB_NO1,MOB_NO2,REASON_CODE,STATUS,TRANSACTION_ID) VALUES(@ID_NO,@RECEIPT_NO,@DONATION_DATE,@DONATION_CENTRE,@COMPANY_CODE,@MOB_NO1,@MOB_NO2,'','SEND',@TRANSACTION_ID)"
            cmd1.Parameters.AddWithValue("@ID_NO", Trim(DS_S.Tables("FAILEDSMS").Rows(I)("ID_NO").ToString))
            cmd1.Parameters.AddWithValue("@RECEIPT_NO", Trim(DS_S.Tables("FAILEDSMS").Rows(I)("RECEIPT_NO").ToString))
            cmd1.Parameters.AddWithValue("@DONATION_DATE", CDate(Trim(DS_S.Tables("FAILEDSMS").Rows(I)("DONATION_DATE").ToString))).DbType = DbType.Date
        End If
        ' Nothing passed in is sent as NULL: a Nothing value becomes an empty string, and centre
        ' and company come from the shared session values.
        cmd1.Parameters.AddWithValue("@MOB_NO1", If(MN1, ""))
        cmd1.Parameters.AddWithValue("@MOB_NO2", If(MN2, ""))
        cmd1.Parameters.AddWithValue("@REASON_CODE", If(FailedCode, ""))
        cmd1.Parameters.AddWithValue("@STATUS", If(STATUS, ""))
        cmd1.Parameters.AddWithValue("@TRANSACTION_ID", If(TRANSACTIONID, ""))
        cmd1.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        cmd1.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))

        cmd1.Connection = ConSydaraBen
        cmd1.CommandText = SQL
        cmd1.CommandType = CommandType.Text
        ' Runs on ConSydaraBen, the same connection the SELECT adapters use.
        cmd1.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Tries MOB_NO1 first and falls back to MOB_NO2. A number is used only if it has 10 or 11
    ''' characters; an 11-character number that starts with 0 loses the 0. For example "09876543210"
    ''' is dialled as "9876543210", while the 10-character "0987654321" is skipped.
    ''' </summary>
    Private Sub SendSMS(ByVal MN1 As String, ByVal MN2 As String, ByVal CountryCode As String, ByVal Amount As String, ByVal i As Integer)
        Dim DialMobNo As String = ""
        If MN1 = "" Or Len(MN1) < 10 Or Len(MN1) > 11 Then
        Else
            If MN1.Substring(0, 1) = "0" And Len(MN1) < 11 Then
            Else
                If MN1.Substring(0, 1) = "0" Then
                    DialMobNo += MN1.Substring(1)
                Else
                    DialMobNo += MN1
                End If
                ' Only an "OK" ends the method here; "Error" or "ErrorTry" on MOB_NO1 falls
                ' through to try MOB_NO2.
                If SendingSMS(DialMobNo, CountryCode, Amount, i) = "OK" Then
                    MessageSendEntry(DialMobNo, "", "", "SEND", TransactionID, i)
                    Exit Sub
                End If
            End If
        End If
        ' DialMobNo is cleared before the second number is built, because it is built by
        ' appending.
        DialMobNo = ""
        Dim Str As String
        If MN2 = "" Then
        Else
            If Len(MN2) < 10 Or Len(MN2) > 11 Then
            ElseIf MN2.Substring(0, 1) = "0" And Len(MN2) < 11 Then
            Else
                If MN2.Substring(0, 1) = "0" Then
                    DialMobNo += MN2.Substring(1)
                Else
                    DialMobNo += MN2
                End If
                ' Once MOB_NO2 has been tried, the method returns whatever the result, because
                ' SendingSMS has already logged any failure.
                Str = SendingSMS(DialMobNo, CountryCode, Amount, i)
                If Str = "OK" Then
                    MessageSendEntry("", DialMobNo, "", "SEND", TransactionID, i)
                    Exit Sub
                ElseIf Str = "ErrorTry" Then
                    Exit Sub
                ElseIf Str = "Error" Then
                    Exit Sub
                End If
            End If
        End If

        ' Reached only when MOB_NO2 is empty or fails the length rules. If MOB_NO1 was tried and
        ' failed, this adds an "Invalid Mobile No" line after the failure already logged.
        If IDENTICAL = "S" Or IDENTICAL = "T" Then
            TxtMessageSendFailed.Text += vbCrLf & Trim(DS_S.Tables("FAILEDSMS").Rows(i)("DONATOR_NAME").ToString) & "    " & "Invalid Mobile No"
        ElseIf IDENTICAL = "R" Then
            TxtMessageSendFailed.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & "Invalid Mobile No"
        End If
    End Sub


    ''' <summary>
    ''' Same number rules and fallback as SendSMS, but it sends the free text through SendingSMS2,
    ''' takes names from DGVContact row i, and writes nothing to the database.
    ''' </summary>
    Private Sub SendSMS2(ByVal MN1 As String, ByVal MN2 As String, ByVal CountryCode As String, ByVal i As Integer)
        Dim DialMobNo As String = ""
        If MN1 = "" Or Len(MN1) < 10 Or Len(MN1) > 11 Then
        Else
            If MN1.Substring(0, 1) = "0" And Len(MN1) < 11 Then
            Else
                If MN1.Substring(0, 1) = "0" Then
                    DialMobNo += MN1.Substring(1)
                Else
                    DialMobNo += MN1
                End If
                ' No database entry follows a success here; the success log line alone records it.
                If SendingSMS2(DialMobNo, CountryCode, i) = "OK" Then

                    Exit Sub
                End If
            End If
        End If
        DialMobNo = ""
        Dim Str As String
        If MN2 = "" Then
        Else
            If Len(MN2) < 10 Or Len(MN2) > 11 Then
            ElseIf MN2.Substring(0, 1) = "0" And Len(MN2) < 11 Then
            Else
                If MN2.Substring(0, 1) = "0" Then
                    DialMobNo += MN2.Substring(1)
                Else
                    DialMobNo += MN2
                End If
                Str = SendingSMS2(DialMobNo, CountryCode, i)
                If Str = "OK" Then

                    Exit Sub
                ElseIf Str = "ErrorTry" Then
                    Exit Sub
                ElseIf Str = "Error" Then
                    Exit Sub
                End If
            End If
        End If

        ' Reached only when neither number could be tried, or MOB_NO1 failed and MOB_NO2 was
        ' missing or invalid.
        TxtMessageSendFailed.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & "Invalid Mobile No"

    End Sub

    ''' <summary>
    ''' Resends every failed thank-you message listed in DGVFailed, then reloads the list.
    ''' </summary>
    Private Sub BtnReSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReSendSMS.Click
        If MessageBox.Show("You are sure to Resend SMS ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
        TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."

        For i As Integer = 0 To DGVFailed.Rows.Count - 1
            ' The mode is set on every row because SendSMS, SendingSMS and MessageSendEntry all
            ' read it.
            IDENTICAL = "R"
            If Trim(DGVFailed.Rows(i).Cells("COUNTRY_CODE").Value.ToString) = "" Then
                TxtMessageSendFailed.Text += vbCrLf & DGVFailed.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & "Country Code Not Found"
            Else
                SendSMS(Trim(DGVFailed.Rows(i).Cells("MOB_NO1").Value.ToString), Trim(DGVFailed.Rows(i).Cells("MOB_NO2").Value.ToString), Trim(DGVFailed.Rows(i).Cells("COUNTRY_CODE").Value.ToString), Trim(DGVFailed.Rows(i).Cells("AMOUNT").Value.ToString), i)
            End If

        Next
        ' Reloading drops the rows that MessageSendEntry has marked 'SEND', because FailedSMS
        ' selects only STATUS='FAILED'.
        FailedSMS()
        Panel1.Visible = True
    End Sub

    ''' <summary>
    ''' Sends the text typed in TxtSMS to one DGVContact row, with the same request format and
    ''' return codes as SendingSMS.
    ''' </summary>
    Public Function SendingSMS2(ByVal MobNo As String, ByVal CountryCode As String, ByVal i As Integer) As String
        Try
            Rem ---------------------- Define Network Path ----------------------------
            Dim WebProxy As New WebProxy(ProxyIP, ProxyPort)
            WebProxy.Credentials = New System.Net.NetworkCredential(NetUserName, NetPassword)
            Rem ---------------------- Define Network Path -----------------------------
            Dim Data As String
            ' The message is sent as typed apart from the trim; its length is not checked here,
            ' and TxtSMS_KeyUp only shows the count.
            Data = Trim(TxtSMS.Text)
            Dim Url As String = "http://sms.mobile-media.in/api/sendsms.php?usr=" & UrlValue(SMSLoginID) & "&pass=" & UrlValue(SMSLoginPass) & "&mt=0&fl=0&msisdn=" & UrlValue(CountryCode & MobNo) & "&gw=" & UrlValue(GateWay) & "&sid=" & UrlValue(Trim(TxtMessageTitle.Text)) & "&msg=" & UrlValue(Data)
            Dim WebsiteStream As System.Net.WebRequest = System.Net.WebRequest.Create(Url) ' Proxy :- Create Network Path
            WebsiteStream.Proxy = WebProxy
            Dim ReaderValue As String = Nothing
            Using WebsiteResponse As WebResponse = WebsiteStream.GetResponse()
                Using Reader As StreamReader = New StreamReader(WebsiteResponse.GetResponseStream())
                    ReaderValue = Reader.ReadLine()
                End Using
            End Using
            If ReaderValue.Substring(0, 16) <> "Transaction ID: " Then
                TxtMessageSendFailed.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & ReaderValue
                Return "Error"
            End If
            ' Unlike SendingSMS, the success log here also shows the transaction ID.
            TxtMessageSendSuccess.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & MobNo & "    TransactionID =" & ReaderValue.Substring(16)
            TransactionID = ReaderValue.Substring(16)
            Return "OK"
        Catch ex As Exception
            TxtMessageSendFailed.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & ex.Message
            Return "ErrorTry"
        End Try
    End Function

    ''' <summary>
    ''' Percent-encodes the value for a query string. Convert.ToString turns Nothing into an empty
    ''' string, so the result is an empty value.
    ''' </summary>
    Private Function UrlValue(ByVal Value As Object) As String
        Return Uri.EscapeDataString(Convert.ToString(Value))
    End Function

    ''' <summary>
    ''' LstGroup serves as a multi-select drop-down in place of the combo box list.
    ''' </summary>
    Private Sub CmbGroup_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGroup.DropDown
        LstGroup.Visible = True
        LstGroup.Focus()
    End Sub

    ''' <summary>
    ''' When the list loses focus it hides, and it falls back to index 0 if nothing is selected, so
    ''' GetContact always has at least one item to work with.
    ''' </summary>
    Private Sub LstGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstGroup.Leave
        LstGroup.Visible = False
        If LstGroup.SelectedItems.Count = 0 Then
            LstGroup.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the chosen groups, for example "A , B". If "All Group" is among them, the label shows
    ''' only that.
    ''' </summary>
    Private Sub LstGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstGroup.SelectedIndexChanged

        LblGroup.Text = ""
        For Each Group As String In LstGroup.SelectedItems
            If Trim(Group) = "All Group" Then
                LblGroup.Text = "All Group"
                Exit Sub
            Else
                If LblGroup.Text = "" Then
                    LblGroup.Text += Group.ToString
                Else
                    LblGroup.Text += " , " & Group.ToString
                End If
            End If
        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GetContact()
    End Sub


    ''' <summary>
    ''' Lets the user pick an Excel file and uses Excel through COM only to list its sheets. The
    ''' data itself is read by LoadRecords through OLE DB.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        GrpSheetName.Visible = False
        DeleteColumns()
        Dim ofdSongs As New OpenFileDialog
        With ofdSongs
            .Title = "Select Excel file of Contact Number"
            .Filter = "Excel File (*.xls;*.xlsx)|*.xls;*.xlsx"
        End With
        If ofdSongs.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            myPath = ofdSongs.FileName
            ' Excel is started by late-bound CreateObject and used through the interop types.
            Dim ExcelApp As Excel.Application = CreateObject("Excel.Application")
            Dim wb As Excel.Workbook = ExcelApp.Workbooks.Open(myPath)
            CmbSheetName.Items.Clear()
            For Each xlWorksheet As Excel.Worksheet In wb.Worksheets()
                CmbSheetName.Items.Add(xlWorksheet.Name)
            Next
            CmbSheetName.SelectedIndex = 0
            ' A single sheet loads right away. With several sheets the picker group is shown, and
            ' BtnLoad calls LoadRecords for the sheet chosen in CmbSheetName.
            If wb.Worksheets().Count = 1 Then
                ExcelApp.Workbooks.Close()
                LoadRecords()
            Else
                ExcelApp.Workbooks.Close()
                GrpSheetName.Visible = True
            End If
            ' Excel is quit and its COM object released in both branches, once the workbooks are
            ' closed.
            ExcelApp.Quit()
            If System.Runtime.InteropServices.Marshal.IsComObject(ExcelApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ExcelApp)

        End If
    End Sub

    ''' <summary>
    ''' Reads the sheet named in CmbSheetName from myPath into a DataTable. It checks that the four
    ''' required headers are there and binds the result to DGVContact.
    ''' </summary>
    Private Sub LoadRecords()
        Dim myConnection As OleDbConnection
        Dim dataAdapter As New OleDbDataAdapter()
        Dim dsExcel As New DataSet()

        ' Opening with the Jet 4.0 provider and the Excel 8.0 format is a probe only. If it
        ' throws, the ACE 12.0 provider with the Excel 12.0 format is used; otherwise the Jet
        ' connection is kept and opened again by Fill.
        Try
            myConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source='" & myPath & " '; Extended Properties=Excel 8.0;")
            myConnection.Open()
            myConnection.Close()
        Catch ex As Exception
            myConnection = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & myPath & ";Extended Properties=Excel 12.0;")
        End Try
        ' OLE DB addresses a worksheet as "[name$]", so the chosen sheet name gets the $ suffix.
        dataAdapter = New OleDbDataAdapter("select * from [" & CmbSheetName.Text.Trim & "$]", myConnection) ' need to know the work sheet value
        dataAdapter.Fill(dsExcel)

        Dim Donator, ContryCode, Mo0bNo1, MobNO2 As Int16
        Donator = 0
        Mo0bNo1 = 0
        MobNO2 = 0
        ContryCode = 0

        Dim ColCount As Int16
        ' Headers are matched after trimming and upper-casing, so "mob_no1 " counts as MOB_NO1.
        For ColCount = 0 To dsExcel.Tables(0).Columns.Count - 1
            If UCase(Trim(dsExcel.Tables(0).Columns(ColCount).ToString)) = "DONATOR_NAME" Then
                Donator = 1
            ElseIf UCase(Trim(dsExcel.Tables(0).Columns(ColCount).ToString)) = "MOB_NO1" Then
                Mo0bNo1 = 1
            ElseIf UCase(Trim(dsExcel.Tables(0).Columns(ColCount).ToString)) = "MOB_NO2" Then
                MobNO2 = 1
            ElseIf UCase(Trim(dsExcel.Tables(0).Columns(ColCount).ToString)) = "COUNTRY_CODE" Then
                ContryCode = 1
            End If
        Next
        ' Stops at the first missing header, in the order DONATOR_NAME, MOB_NO1, MOB_NO2,
        ' COUNTRY_CODE; the grid keeps its earlier contents.
        If Donator = 0 Then
            MessageBox.Show("DONATOR_NAME not Found in atteched file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Mo0bNo1 = 0 Then
            MessageBox.Show("MOB_NO1 not Found in atteched file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf MobNO2 = 0 Then
            MessageBox.Show("MOB_NO2 not Found in atteched file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf ContryCode = 0 Then
            MessageBox.Show("COUNTRY_CODE not Found in atteched file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Donator = 0
        Mo0bNo1 = 0
        MobNO2 = 0
        ContryCode = 0
        ' Binding to DefaultView is what lets ToolStripMenuItem1_Click find the table through its
        ' DataView branch.
        DGVContact.DataSource = dsExcel.Tables(0).DefaultView
        DGVContact.Columns("DONATOR_NAME").Width = 250
        GrpSheetName.Visible = False

    End Sub

    ''' <summary>
    ''' Switches the grid to manual entry: it unbinds, removes the old named columns, and adds the
    ''' four text columns that the send code reads by name.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        DGVContact.DataMember = Nothing
        DGVContact.DataSource = Nothing
        DeleteColumns()
        DGVContact.Columns.Add("DONATOR_NAME", "DONATOR_NAME")
        DGVContact.Columns.Add("COUNTRY_CODE", "COUNTRY_CODE")
        DGVContact.Columns.Add("MOB_NO1", "MOB_NO1")
        DGVContact.Columns.Add("MOB_NO2", "MOB_NO2")
        ' Five values are given: False for the existing tick column 0, and blanks for the four new
        ' columns.
        DGVContact.Rows.Add(False, "", "", "", "")
        DGVContact.Columns("DONATOR_NAME").Width = 250
    End Sub

    ''' <summary>
    ''' Removes any grid columns named DONATOR_NAME, MOB_NO1, MOB_NO2 or COUNTRY_CODE, whatever
    ''' their case, and leaves the others in place.
    ''' </summary>
    Private Sub DeleteColumns()
        Dim ColCount, ColCount2 As Int16
        ColCount2 = DGVContact.Columns.Count - 1
        ColCount = 0
        Do While ColCount <= ColCount2
            If UCase(Trim(DGVContact.Columns(ColCount).Name)) = "DONATOR_NAME" Then
                DGVContact.Columns.Remove("DONATOR_NAME")
                ' A removal shifts the indexes, so the scan starts again near the front with a new
                ' upper bound. ColCount is set to 0 and then raised to 1 by the increment below.
                ColCount = 0
                ColCount2 = DGVContact.Columns.Count - 1
            ElseIf UCase(Trim(DGVContact.Columns(ColCount).Name)) = "MOB_NO1" Then
                DGVContact.Columns.Remove("MOB_NO1")
                ColCount = 0
                ColCount2 = DGVContact.Columns.Count - 1
            ElseIf UCase(Trim(DGVContact.Columns(ColCount).Name)) = "MOB_NO2" Then
                DGVContact.Columns.Remove("MOB_NO2")
                ColCount = 0
                ColCount2 = DGVContact.Columns.Count - 1
            ElseIf UCase(Trim(DGVContact.Columns(ColCount).Name)) = "COUNTRY_CODE" Then
                DGVContact.Columns.Remove("COUNTRY_CODE")
                ColCount = 0
                ColCount2 = DGVContact.Columns.Count - 1
            End If
            ColCount += 1
        Loop
    End Sub

    ''' <summary>
    ''' Adds a blank contact row. An unbound grid takes the five values directly; a bound grid gets
    ''' a new row in the underlying DataTable.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If DGVContact.DataSource Is Nothing Then
            DGVContact.Rows.Add(False, "", "", "", "")
        Else
            Dim Table As DataTable
            ' An Excel load binds a DataView and GetContact binds a DataSet with DataMember
            ' "CONTACT", so the table is reached in one of those two ways.
            If TypeOf DGVContact.DataSource Is DataView Then
                Table = DirectCast(DGVContact.DataSource, DataView).Table
            Else
                Table = DirectCast(DGVContact.DataSource, DataSet).Tables(DGVContact.DataMember)
            End If
            Table.Rows.Add(Table.NewRow())
        End If


    End Sub

    ''' <summary>
    ''' Deletes the fully selected rows. Cells can be selected without whole rows being selected,
    ''' and then nothing is removed.
    ''' </summary>
    Private Sub RemoveRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveRowToolStripMenuItem.Click
        Try
            If DGVContact.Rows.Count = 0 Then
                MessageBox.Show("No any Item for Deletion", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If DGVContact.SelectedCells.Count = 0 Then
                MessageBox.Show("Must be Select a row", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' Removing rows changes DGVContact.SelectedRows while the loop is still walking
                ' it; any exception this throws is shown by the Catch below.
                For Each row As DataGridViewRow In DGVContact.SelectedRows
                    DGVContact.Rows.Remove(row)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the rows whose tick cell is True and shows the total; it runs after each mouse-up on
    ''' the grid.
    ''' </summary>
    Private Sub TotalSelected()
        Dim i As Integer
        Dim TotalSelected As Double = 0
        For i = 0 To DGVContact.RowCount - 1
            If DGVContact.Rows(i).Cells(0).Value = True Then
                TotalSelected += 1
            End If
        Next
        LblSelectedContacts.Text = TotalSelected
        i = 0
    End Sub

    Private Sub DGVContact_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVContact.MouseUp
        TotalSelected()
    End Sub

    ''' <summary>
    ''' This button and LblShowResendIcon toggle each other: one hides the failed list and shows the
    ''' icon, the other does the reverse.
    ''' </summary>
    Private Sub BtnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHide.Click
        GrbMessageFailed.Visible = False
        LblShowResendIcon.Visible = True
    End Sub

    Private Sub LblShowResendIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblShowResendIcon.Click
        GrbMessageFailed.Visible = True
        LblShowResendIcon.Visible = False
    End Sub

    Private Sub TxtSMS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSMS.KeyUp
        LblChar.Text = TxtSMS.Text.Length
        ' The remaining count is LblSMSLength minus the typed length. For example, with 160 in
        ' LblSMSLength and 25 characters typed, the label shows 135.
        LblLeftCharacter.Text = CDbl(LblSMSLength.Text.Trim) - CDbl(LblChar.Text.Trim)
    End Sub


    Private Sub BtnCloseSheetPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseSheetPanel.Click
        GrpSheetName.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the sheet chosen in the picker, from the file that LinkLabel1 opened.
    ''' </summary>
    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        LoadRecords()
    End Sub

    ''' <summary>
    ''' Sends TxtSMS to every ticked row of DGVContact. Rows without a country code are logged as
    ''' failed, and the rest go through SendSMS2.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For i As Integer = 0 To DGVContact.Rows.Count - 1
            If DGVContact.Rows(i).Cells(0).Value = True Then
                If Trim(DGVContact.Rows(i).Cells("COUNTRY_CODE").Value.ToString) = "" Then
                    TxtMessageSendFailed.Text += vbCrLf & DGVContact.Rows(i).Cells("DONATOR_NAME").Value.ToString & "    " & "Country Code Not Found"
                Else
                    SendSMS2(Trim(DGVContact.Rows(i).Cells("MOB_NO1").Value.ToString), Trim(DGVContact.Rows(i).Cells("MOB_NO2").Value.ToString), Trim(DGVContact.Rows(i).Cells("COUNTRY_CODE").Value.ToString), i)
                End If
            End If
        Next
        Panel1.Visible = True
        PictureBox1.Visible = False
        ' The timer is switched off after one pass, so each click on BtnSend sends once.
        Timer1.Enabled = False
    End Sub


    ''' <summary>
    ''' Compares the typed password with the value loaded when the form was shown. On a match it
    ''' hides GroupBox1 and calls NetLogin.
    ''' </summary>
    Private Sub BtnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogin.Click
        If TxtMatchPassword.Text = TxtPassword.Text Then
            GroupBox1.Visible = False
            NetLogin()
        Else
            MessageBox.Show("Invalid Password ! Try Again", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPassword.Focus()
        End If
    End Sub

    Private Sub TxtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPassword.KeyPress
        ' When the hash of the key pressed equals this fixed value, the login check runs as if
        ' BtnLogin had been clicked.
        If e.KeyChar.GetHashCode = 851981 Then
            BtnLogin_Click(New Object, New EventArgs)
        End If
    End Sub


    ''' <summary>
    ''' The query goes into the shared SQL variable before ReturnQueryValue is called on ConSNC. The
    ''' value returned fills TxtMatchPassword, which BtnLogin_Click compares against.
    ''' </summary>
    Private Sub SendMessageCounselling_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='REDIS_PASS'"
        TxtMatchPassword.Text = ReturnQueryValue(ConSNC)
        TxtPassword.Focus()
    End Sub

    ''' <summary>
    ''' Opens DataBaseSetting as a modal dialog, with its Close button enabled and its Exit button
    ''' disabled.
    ''' </summary>
    Private Sub LnlLblSetting_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LnlLblSetting.LinkClicked
        DataBaseSetting.BtnClose.Enabled = True
        DataBaseSetting.BtnExit.Enabled = False
        DataBaseSetting.ShowDialog()
    End Sub
End Class
