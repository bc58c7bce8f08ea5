''' <summary>
''' Windows form for maintaining outgoing-mail sender rows in the EMAIL_ID_MASTER table: tab 0 is an
''' entry form and tab 1 a grid listing every row. The caption of BtnAddSender acts as the mode
''' flag. "&amp;Add" inserts a new row; "&amp;Save" updates the row whose original address
''' BtnEdit_Click copied into TxtEmailfrom. Each statement is built as text in the shared SQL
''' variable before ReturnQueryValue or ExecuteQuery is called, since those calls receive only the
''' connection. ClearDate always returns the form to Add mode.
''' </summary>
Public Class EmailSenderMaster


    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit inside a single-quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function QuoteSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddSender.Click

        ' Checks run in this order and only the first failure is reported, with focus moved to
        ' that field. Passwords are compared untrimmed, so a trailing space must match in both
        ' boxes.
        If TxtEmailID.Text.Trim = "" Then
            MessageBox.Show("Blank Email Id not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtEmailID.Focus()
        ElseIf TxtPassword.Text = "" Then
            MessageBox.Show("Blank Password not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPassword.Focus()
        ElseIf TxtConfirmPassword.Text = "" Then
            MessageBox.Show("Blank Confirm Password not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtConfirmPassword.Focus()
        ElseIf TxtPort.Text.Trim = "" Then
            MessageBox.Show("Blank Port Number not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPort.Focus()
        ElseIf TxtHostName.Text.Trim = "" Then
            MessageBox.Show("Blank Host Name not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtHostName.Focus()
        ElseIf TxtPassword.Text <> TxtConfirmPassword.Text Then
            MessageBox.Show("Password and Confirm Password not matched !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPassword.Focus()
        Else
            ' The MailAddress constructor throws on a malformed address. Its message is shown and
            ' nothing is written to the table.
            Try
                Dim vEmailID As New System.Net.Mail.MailAddress(TxtEmailID.Text.Trim)
            Catch ex As Exception
                MessageBox.Show("Invalid Email-ID: " + ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtEmailID.Focus()
                Exit Sub
            End Try

            Dim vQueryResult As String
            ' Any caption other than "&Add" or "&Save" skips both branches, but the form is still
            ' cleared at the end.
            If BtnAddSender.Text.Trim = "&Add" Then

                ' A non-empty result means the address is already stored, so the insert is
                ' refused.
                SQL = "SELECT EMAIL_FROM FROM EMAIL_ID_MASTER WHERE EMAIL_FROM='" + QuoteSql(TxtEmailID.Text.Trim) + "'"
                vQueryResult = ReturnQueryValue(ConSydaraBen)
                If vQueryResult <> "" Then
                    MessageBox.Show("Sorry: This Email-ID already Exists !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtEmailID.Focus()
                    Exit Sub
                End If

                ' ACTIVE is stored as "Y" or "N" from the checkbox. The password text is kept
                ' exactly as typed.
                SQL = "INSERT INTO EMAIL_ID_MASTER(EMAIL_FROM,SENDER_NAME,PASS,PORT,HOST,ACTIVE) VALUES(" + _
                      "'" + QuoteSql(TxtEmailID.Text.Trim) + "'," + _
                      "'" + QuoteSql(TxtSenderName.Text.Trim) + "'," + _
                      "'" + QuoteSql(TxtPassword.Text) + "'," + _
                      "'" + QuoteSql(TxtPort.Text.Trim) + "'," + _
                      "'" + QuoteSql(TxtHostName.Text.Trim) + "'," + _
                      "'" + (If(ChkActive.Checked = True, "Y", "N")) + "')"
                ExecuteQuery(ConSydaraBen)
                MessageBox.Show("Sender Detail Successfully Added !", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf BtnAddSender.Text.Trim = "&Save" Then

                SQL = "SELECT EMAIL_FROM FROM EMAIL_ID_MASTER WHERE EMAIL_FROM='" + QuoteSql(TxtEmailID.Text.Trim) + "' AND EMAIL_FROM<>'" + QuoteSql(TxtEmailfrom.Text) + "'"
                vQueryResult = ReturnQueryValue(ConSydaraBen)
                If vQueryResult <> "" Then
                    MessageBox.Show("Sorry: This Email-ID already Exists !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TxtEmailID.Focus()
                    Exit Sub
                End If

                ' The WHERE clause uses the original address, so the key column itself can be
                ' changed.
                SQL = "UPDATE EMAIL_ID_MASTER SET " + _
                      "EMAIL_FROM='" + QuoteSql(TxtEmailID.Text.Trim) + "'," + _
                      "SENDER_NAME='" + QuoteSql(TxtSenderName.Text.Trim) + "'," + _
                      "PASS='" + QuoteSql(TxtPassword.Text) + "'," + _
                      "PORT='" + QuoteSql(TxtPort.Text.Trim) + "'," + _
                      "HOST='" + QuoteSql(TxtHostName.Text.Trim) + "'," + _
                      "ACTIVE='" + (If(ChkActive.Checked = True, "Y", "N")) + "' WHERE EMAIL_FROM='" + QuoteSql(TxtEmailfrom.Text) + "'"
                ExecuteQuery(ConSydaraBen)
                MessageBox.Show("Record Successfully Updated !", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloads the grid and switches to tab 1 so the updated row is visible. The Add
                ' path does not reload it.
                BtnViewDetail_Click(New Object, New System.EventArgs)

            End If
            ClearDate()
        End If
    End Sub

    ''' <summary>
    ''' Resets every field, ticks Active and returns the button to Add mode, which discards any
    ''' pending edit.
    ''' </summary>
    Sub ClearDate()
        TxtSenderName.Clear()
        TxtPassword.Clear()
        TxtEmailID.Clear()
        TxtConfirmPassword.Clear()
        TxtPort.Clear()
        TxtHostName.Clear()
        TxtEmailfrom.Clear()
        ChkActive.Checked = True
        BtnAddSender.Text = "&Add"
    End Sub

    ''' <summary>
    ''' Returns to the entry tab and makes Escape trigger BtnExit there.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedIndex = 0
        Me.CancelButton = BtnExit
        TxtSenderName.Focus()
    End Sub

    Private Sub BtnViewDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewDetail.Click
        ' Reuses the Load handler to rebind the grid from the table before showing tab 1, where
        ' Escape maps to BtnClose.
        EmailSenderMaster_Load(New Object, New System.EventArgs)
        TabControl1.SelectedIndex = 1
        Me.CancelButton = BtnClose
        DGVSenderDetail.Focus()
    End Sub

    Private Sub EmailSenderMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The aliases EMAIL_ID and PASSWORD are the column names that BtnEdit_Click and the
        ' hidden-column line below look up.
        SQL = "SELECT EMAIL_FROM AS EMAIL_ID,SENDER_NAME,PASS AS PASSWORD,PORT,HOST,ACTIVE FROM EMAIL_ID_MASTER"
        Dim dadSenderDetail As New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        Dim dtSenderDetail As New DataTable
        dadSenderDetail.Fill(dtSenderDetail)
        DGVSenderDetail.DataSource = dtSenderDetail
        dadSenderDetail = Nothing
        dtSenderDetail = Nothing
        DGVSenderDetail.Columns("PORT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGVSenderDetail.Columns("PASSWORD").Visible = False
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        ' Nothing happens when no row is selected or the selection is the grid's blank new row.
        If DGVSenderDetail.CurrentRow Is Nothing OrElse DGVSenderDetail.CurrentRow.IsNewRow Then Exit Sub
        ' Clearing first sets the caption to "&Add", so "&Save" must be assigned after the fields
        ' are filled.
        ClearDate()
        ' Keeps the original address so a later save can find the row even if TxtEmailID is
        ' changed.
        TxtEmailfrom.Text = DGVSenderDetail.CurrentRow.Cells("EMAIL_ID").Value.ToString
        TxtSenderName.Text = DGVSenderDetail.CurrentRow.Cells("SENDER_NAME").Value.ToString
        TxtEmailID.Text = DGVSenderDetail.CurrentRow.Cells("EMAIL_ID").Value.ToString
        TxtPassword.Text = DGVSenderDetail.CurrentRow.Cells("PASSWORD").Value.ToString
        TxtConfirmPassword.Text = DGVSenderDetail.CurrentRow.Cells("PASSWORD").Value.ToString
        TxtPort.Text = DGVSenderDetail.CurrentRow.Cells("PORT").Value.ToString
        TxtHostName.Text = DGVSenderDetail.CurrentRow.Cells("HOST").Value.ToString
        ' Only a trimmed "Y" ticks the box; any other stored value leaves it unticked.
        ChkActive.Checked = (If(DGVSenderDetail.CurrentRow.Cells("ACTIVE").Value.ToString.Trim = "Y", True, False))
        BtnAddSender.Text = "&Save"
        TabControl1.SelectedIndex = 0
        Me.CancelButton = BtnExit
        TxtSenderName.Focus()
    End Sub

    Private Sub DGVSenderDetail_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVSenderDetail.CellDoubleClick
        ' Double-clicking a cell loads the current row for editing, just like the Edit button.
        BtnEdit_Click(New Object, New System.EventArgs)
    End Sub
End Class
