Imports System.IO
Imports System.Data.SqlClient
Imports System.Net
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Sends one SMS text to chosen contact numbers through an HTTP gateway and records each message
''' the gateway accepts in SMS_DETAIL_MASTER. The grid DGVContact is filled either with members of
''' the group picked in CmbMembership or with a sheet of an Excel file. In both cases the bound
''' table ends with one empty row for typing a number, which the count and send loops skip. Ticking
''' column 0 selects a row, and TotalSelected recounts the ticks after each key or mouse release.
''' BtnSend_Click checks the input, then passes each ticked number to SendSMS2, which normalises it
''' and calls SendingSMS2 to send it and write the outcome into the two result text boxes.
''' </summary>
Public Class SMSMessanger1

    ''' <summary>
    ''' Holds the ID from the last accepted reply; SendingSMS2 overwrites it for each message.
    ''' </summary>
    Dim TransactionID As String
    Dim ADP_S As New SqlDataAdapter
    Dim DS_S As New DataSet
    Dim IDENTICAL As String
    ''' <summary>
    ''' Excel file chosen in LinkLabel1_LinkClicked; LoadRecords reads it again later, when a sheet
    ''' is picked.
    ''' </summary>
    Dim myPath As String
    ''' <summary>
    ''' Built once in SendMessage_Load and attached to each request only when VarProxySetting is
    ''' "On".
    ''' </summary>
    Dim proxy As New WebProxy

    Private Sub SendMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Mono's grid, bound to a table, adds the table's new row when its current cell enters the
        ' grid's own new row, then cancels it or adds a second one as the cell moves on (a typed
        ' number was lost or ended the program), so numbers are typed into an empty last row of the
        ' table instead, which the RowCount - 2 loops skip as they skipped the new row.
        DGVContact.AllowUserToAddRows = False
        Call GroupType()
        ' NetLogin runs before the proxy is built, which reads ProxyIP, ProxyPort, NetUserName and
        ' NetPassword.
        Call NetLogin()
        proxy = New WebProxy(ProxyIP, ProxyPort)
        proxy.Credentials = New NetworkCredential(NetUserName, NetPassword)

    End Sub

    Private Sub GroupType()

        ' The UNION ALL row gives the list a '--ALL--' entry with code 0; MemberDetail recognises
        ' it by its text and then applies no group filter.
        SQL = "SELECT GROUP_CODE,GROUP_TYPE FROM GROUP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT 0,'--ALL--' ORDER BY GROUP_TYPE"
        Dim ADP_M As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DS_M As New DataSet

        ADP_M.Fill(DS_M, "RECORDS")
        CmbMembership.DataSource = DS_M.Tables(0)
        CmbMembership.DisplayMember = "GROUP_TYPE" 'DataField
        CmbMembership.ValueMember = "GROUP_CODE" 'Value

        DS_M = Nothing
        ADP_M = Nothing

    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub ChkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSelectAll.CheckedChanged

        Dim i As Integer
        ' RowCount - 2 is the last real row, so the empty typing row stays unticked.
        For i = 0 To DGVContact.RowCount - 2

            If ChkSelectAll.Checked = True Then
                ' The count excludes the empty last row: a grid of 5 rows shows 4.
                LblSelectedContacts.Text = DGVContact.Rows.Count - 1
                DGVContact.Rows(i).Cells(0).Value = True
            Else
                LblSelectedContacts.Text = 0
                DGVContact.Rows(i).Cells(0).Value = False
            End If

        Next
        i = Nothing

    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtSMS.Clear()
        LblChar.Text = 0
        ' Resets to a fixed 160, whereas TxtSMS_KeyUp counts down from LblSMSLength.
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
        Else

            Dim strlist As String = ""
            Dim i As Integer
            Dim Sel As Integer

            ' Only non-blank lines are joined, so a text made only of spaces and line breaks ends
            ' up empty and is refused below.
            For Each strr In TxtSMS.Lines
                If Trim(strr) <> "" Then
                    strlist = strlist & strr

                End If
            Next
            If Trim(strlist) = "" Then

                MessageBox.Show("Blank SMS not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtSMS.Clear()
                TxtSMS.Focus()
                Exit Sub
            End If

            strlist = Nothing

            Sel = 0
            ' Stops at the first ticked row; only the presence of one tick matters here.
            For i = 0 To DGVContact.Rows.Count - 1
                If DGVContact.Rows(i).Cells(0).Value = True Then
                    Sel = 1
                    Exit For
                End If
            Next

            If Sel = 0 Then
                MessageBox.Show("Any Contact no is not Selected" & vbNewLine & _
                                "      Message Sending failed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub

            Else

                Dim dr As DialogResult = MessageBox.Show("You are sure to Send SMS ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If dr = Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else

                    ' Both headers are set before sending; SendSMS2 and SendingSMS2 append one
                    ' line per number under them.
                    TxtMessageSendFailed.Text = "                                                  Message Sending failed  in These No."
                    TxtMessageSendSuccess.Text = "                                              Message Successfully Sended in These No."

                    GRBMailSending.Visible = True
                    GRBMailSending.Refresh()
                    ' The total is the ticked count that TotalSelected or ChkSelectAll last
                    ' displayed.
                    LblTotalCount.Text = LblSelectedContacts.Text
                    LblTotalCount.Refresh()

                    For i = 0 To DGVContact.Rows.Count - 2
                        ' The progress counter counts every row it passes, ticked or not.
                        LblSMSCount.Text = i + 1
                        LblSMSCount.Refresh()
                        If DGVContact.Rows(i).Cells(0).Value = True Then

                            ' The number is trimmed before SendSMS2 checks its length, so
                            ' surrounding spaces do not make it invalid.
                            Call SendSMS2(Trim(DGVContact.Rows(i).Cells("CELL_NO").Value.ToString), i)

                        End If

                    Next

                    GRBMailSending.Visible = False

                    Panel1.Visible = True

                End If

            End If

        End If

    End Sub


    Private Sub SendSMS2(ByVal MN1 As String, ByVal i As Integer)


        Dim MobNoverify As String = ""

        ' Empty numbers and numbers shorter than 10 or longer than 11 characters take the empty
        ' branch and then fall through to Ex. A 10-character number starting with 0 jumps to Ex
        ' directly.
        If MN1 = "" Or Len(MN1) < 10 Or Len(MN1) > 11 Then
        ElseIf MN1.Substring(0, 1) = "0" And Len(MN1) < 11 Then
            GoTo Ex
        Else

            ' An 11-character number loses a leading 0: "01234567890" becomes "1234567890" and is
            ' sent as "911234567890". A number that does not start with 0 is sent unchanged after
            ' the "91".
            If MN1.Substring(0, 1) = "0" Then
                MobNoverify = MobNoverify & MN1.Substring(1)
            Else
                MobNoverify = MobNoverify & MN1
            End If


            Dim vs As String = SendingSMS2(MobNoverify, "91", i)

            ' Only an "OK" result skips the Ex line; any other result falls through to it.
            If vs = "OK" Then
                GoTo Sucess
            End If

        End If

Ex:     TxtMessageSendFailed.Text &= vbNewLine & DGVContact.Rows(i).Cells("CELL_NO").Value.ToString & "    Invalid Mobile No"
        Exit Sub
Sucess:


        Exit Sub

    End Sub


    Function SendingSMS2(ByVal MobNo As String, ByVal CountryCode As String, ByVal i As Integer) As String

        Try

            Dim msgTitle As String
            Dim smsm1 As String
            Dim txmm As String
            Dim wkrq As WebRequest
            Dim wkrs As WebResponse
            Dim srdr As StreamReader
            Dim con As New SqlCommand


            smsm1 = Trim(TxtSMS.Text)
            ' Each value is URL-escaped, so spaces, ampersands and line breaks in the title or
            ' text cannot split the query string.
            txmm = "http://sms.mobile-media.in/api/sendsms.php?usr=" & Uri.EscapeDataString(CStr(SMSLoginID)) & _
                  "&pass=" & Uri.EscapeDataString(CStr(SMSLoginPass)) & "&mt=0" & _
                  "&fl=0&msisdn=" & Uri.EscapeDataString(CountryCode & MobNo) & "&gw=" & Uri.EscapeDataString(CStr(GateWay)) & _
                  "&sid" & "=" & Uri.EscapeDataString(Trim(TxtMessageTitle.Text)) & "&msg=" & Uri.EscapeDataString(smsm1)

            wkrq = WebRequest.Create(txmm)
            If VarProxySetting = "On" Then
                wkrq.Proxy = proxy
            End If

            ' A network or HTTP error thrown here goes to the outer Catch, which logs it against
            ' the number and returns "ErrorTry".
            wkrs = wkrq.GetResponse

            srdr = New StreamReader(wkrs.GetResponseStream)
            msgTitle = (srdr.ReadLine)
            wkrs.Close()
            ' Only the first line of the reply is read. A reply shorter than 16 characters throws
            ' in Substring and reaches the outer Catch.
            If msgTitle.Substring(0, 16) <> "Transaction ID: " Then
                TxtMessageSendFailed.Text &= vbNewLine & DGVContact.Rows(i).Cells("CELL_NO").Value.ToString & "    " & msgTitle
                Return "Error"
            Else
                TxtMessageSendSuccess.Text &= vbNewLine & DGVContact.Rows(i).Cells("CELL_NO").Value.ToString & "    " & MobNo & _
                            "    TransactionID =" & msgTitle.Substring(16)

            End If

            ' The 16 characters of "Transaction ID: " are skipped, leaving only the ID.
            TransactionID = msgTitle.Substring(16)
            SQL = "INSERT INTO SMS_DETAIL_MASTER" & _
                  "(TRANSACTION_ID,MOB_NO,COUNTRY_CODE,GATE_WAY,SENDER_ID,SMS,SENDER_TYPE,DATE,USER_CODE) " & _
                  "VALUES(@TRANSACTION_ID,@MOB_NO,@COUNTRY_CODE,@GATE_WAY,@SENDER_ID,@SMS,'EmailSystem',GETDATE(),@USER_CODE)"

            con.CommandText = SQL
            con.Parameters.AddWithValue("@TRANSACTION_ID", msgTitle.Substring(16))
            con.Parameters.AddWithValue("@MOB_NO", MobNo)
            con.Parameters.AddWithValue("@COUNTRY_CODE", CountryCode)
            con.Parameters.AddWithValue("@GATE_WAY", CStr(GateWay))
            con.Parameters.AddWithValue("@SENDER_ID", TxtMessageTitle.Text.Trim())
            con.Parameters.AddWithValue("@SMS", smsm1)
            con.Parameters.AddWithValue("@USER_CODE", CStr(USERCODE))
            con.Connection = ConSydaraBen
            ' The shared connection is opened and closed around each insert, once per message.
            ConSydaraBen.Open()

            Try
                con.ExecuteNonQuery()
            Catch ex As Exception
                ' A failed insert is only reported, and the send still counts as "OK", because the
                ' message has already gone out.
                MessageBox.Show("Error: " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ConSydaraBen.Close()

            Return "OK"

        Catch ex As Exception
            TxtMessageSendFailed.Text &= vbNewLine & DGVContact.Rows(i).Cells("CELL_NO").Value.ToString & "    " & ex.Message
            Return "ErrorTry"

        End Try

    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        GrpSheetName.Visible = False

        Call DeleteRows()

        Dim openfile1 As New OpenFileDialog()
        With openfile1
            .Title = "Select Excel file of Contact Number"
            .Filter = "Excel File (*.xls;*.xlsx)|*.xls;*.xlsx"
        End With

        If openfile1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            myPath = openfile1.FileName

            ' Excel is started through COM only to list the sheet names; the rows themselves are
            ' read through OLE DB in LoadRecords.
            Dim objXl As Excel.Application = CreateObject("Excel.Application")
            Dim objWb As Excel.Workbook = objXl.Workbooks.Open(myPath)

            CmbSheetName.Items.Clear()
            Dim wksht As Excel.Worksheet
            For Each wksht In objWb.Worksheets
                CmbSheetName.Items.Add(wksht.Name)
            Next
            CmbSheetName.SelectedIndex = 0
            ' A workbook with one sheet loads at once; otherwise the sheet picker is shown and
            ' BtnLoad_Click loads the chosen sheet.
            If objWb.Worksheets.Count = 1 Then
                objXl.Workbooks.Close()
                Call LoadRecords()


            Else
                objXl.Workbooks.Close()
                GrpSheetName.Visible = True

            End If
            objXl.Quit()
            ' Releasing the COM object after Quit lets the Excel process end.
            If System.Runtime.InteropServices.Marshal.IsComObject(objXl) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objXl)
        End If

    End Sub

    Private Sub LoadRecords()

        Dim ds_contact As New DataSet
        Dim ADP_MemCon As New OleDb.OleDbDataAdapter

        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;" & _
        "Data Source=" & myPath & ";" & _
        "Extended Properties=Excel 12.0;")

        Try
            ' OLE DB exposes a worksheet as a table named after the sheet with a "$" suffix.
            ADP_MemCon = New OleDb.OleDbDataAdapter("select * from [" & CmbSheetName.Text.Trim & "$]", cn)
            ADP_MemCon.Fill(ds_contact)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On a read error the grid keeps whatever DeleteRows left in it.
            Exit Sub
        End Try

        ' The empty row to type a number into (see SendMessage_Load).
        ds_contact.Tables(0).Rows.Add()
        DGVContact.DataSource = ds_contact.Tables(0).DefaultView
        GrpSheetName.Visible = False

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Call DeleteRows()
    End Sub

    Sub DeleteRows()
        ' Every row of the bound table but the empty last one is deleted, as Mono's grid removes no
        ' bound row itself; the grid leaves its current row first (see
        ' RemoveRowToolStripMenuItem_Click). Under Mono the grid is still unbound until a membership
        ' is picked.
        If DGVContact.DataSource Is Nothing Then Exit Sub
        DGVContact.CurrentCell = Nothing
        ' For a bound DataTable or DataView, the currency manager's list is a DataView, so this
        ' works for both the Excel and the member source.
        Dim View As DataView = CType(DGVContact.BindingContext(DGVContact.DataSource), CurrencyManager).List
        ' Deleting View(0) removes it from the view, so the loop ends when only the empty last row
        ' remains: 6 rows take 5 deletions.
        While View.Count > 1
            View(0).Delete()
        End While
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        DGVContact.Rows.Add(False, "", "", "", "")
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

            ' The selected rows but the empty last one are deleted from the bound table, as Mono's
            ' grid removes no bound row itself; the grid leaves its current row first, else Mono puts
            ' the edit into the next row.
            Dim SelectedRows As DataGridViewSelectedRowCollection = DGVContact.SelectedRows
            DGVContact.CurrentCell = Nothing
            For Each objrows As DataGridViewRow In SelectedRows
                ' The index test spares the empty last row; DataBoundItem is the row's
                ' DataRowView.
                If objrows.Index < DGVContact.Rows.Count - 1 Then objrows.DataBoundItem.Delete()
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TotalSelected()
        Dim Record As Double = 0
        Dim i As Integer
        ' Counts ticked rows except the empty last one.
        For i = 0 To DGVContact.RowCount - 2
            If DGVContact.Rows(i).Cells(0).Value = True Then
                Record = Record + 1
            End If

        Next
        LblSelectedContacts.Text = Record
        i = Nothing

    End Sub

    Private Sub DGVContact_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGVContact.CellBeginEdit
        ' The empty last row, once typed into, is followed by a new empty row, which Tab moves to.
        If e.RowIndex = DGVContact.Rows.Count - 1 Then DGVContact.Rows(e.RowIndex).DataBoundItem.Row.Table.Rows.Add()
    End Sub

    Private Sub DGVContact_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGVContact.KeyUp
        Call TotalSelected()
    End Sub

    Private Sub DGVContact_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVContact.MouseUp
        Call TotalSelected()
    End Sub

    Private Sub TxtSMS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSMS.KeyUp
        LblChar.Text = TxtSMS.Text.Length
        ' Characters left are the limit shown in LblSMSLength minus the current length, for
        ' example 160 - 45 = 115.
        LblLeftCharacter.Text = CDbl(LblSMSLength.Text.Trim) - CDbl(LblChar.Text.Trim)
    End Sub

    Private Sub BtnCloseSheetPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseSheetPanel.Click
        GrpSheetName.Visible = False
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click

        LinkLabel1.Text = "Loading..."
        LinkLabel1.Refresh()

        Call LoadRecords()

        LinkLabel1.Text = "Attach Excel file"
        ' The total excludes the empty typing row.
        LblTotalContact.Text = DGVContact.Rows.Count - 1

    End Sub

    Private Sub CmbMembership_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMembership.SelectedIndexChanged
        Call MemberDetail()
    End Sub

    Sub MemberDetail()

        Try

            ' Members without a cell number are left out by the CELL_NO<>'' test.
            SQL = "SELECT M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME AS MEMBER_NAME," & _
                  "M.MEMBERSHIP_NO,G.GROUP_TYPE AS MEMBERSHIP," & _
                  "M.CELL_NO FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE G.GROUP_CODE=M.MEMBERSHIP_CATEGORY_CODE " & _
                  "AND M.CELL_NO<>''"

            Dim CategoryCode As String = Nothing
            ' A specific group adds a parameterised filter on the selected GROUP_CODE; '--ALL--'
            ' leaves the query unfiltered.
            If CmbMembership.Text <> "--ALL--" Then
                CategoryCode = CmbMembership.SelectedValue.ToString.Trim
                SQL &= " AND M.MEMBERSHIP_CATEGORY_CODE=@CATEGORY_CODE"

            End If

            SQL &= " ORDER BY MEMBER_NAME"
            Dim ADP_REPORT_M As New SqlDataAdapter(SQL, ConSydaraBen)
            If CategoryCode IsNot Nothing Then
                ADP_REPORT_M.SelectCommand.Parameters.AddWithValue("@CATEGORY_CODE", CategoryCode)
            End If
            Dim DS_REPRT_M As New DataSet

            ADP_REPORT_M.Fill(DS_REPRT_M, "REPORT")
            ' The empty row to type a number into (see SendMessage_Load).
            DS_REPRT_M.Tables("REPORT").Rows.Add()
            DGVContact.DataSource = DS_REPRT_M.Tables("REPORT")
            DS_REPRT_M = Nothing
            ADP_REPORT_M = Nothing

            ' Columns are sized by position, so these widths depend on the grid's column order.
            DGVContact.Columns(1).Width = 280
            DGVContact.Columns(3).Width = 120
            DGVContact.Columns(4).Width = 140

            ' The empty typing row is not counted.
            LblTotalContact.Text = DGVContact.RowCount - 1

        Catch ex As Exception

        End Try

    End Sub

End Class
