Imports System.Data.SqlClient
''' <summary>
''' Form for listing operator accounts and for adding or updating one. The grid lists the accounts,
''' a double-click loads a row into the text boxes for editing, and Clear returns the form to add
''' mode.
''' </summary>
Public Class UserMaster

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' A modeless instance is disposed as it closes; a modal instance is left to BtnClose.
    ''' </summary>
    Private Sub UserMaster_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Mono's ShowDialog never returns when the dialog disposes itself while closing; BtnClose disposes it.
        If Not Modal Then Me.Dispose()
    End Sub

    ''' <summary>
    ''' Also called after each save so the grid is rebuilt from the table and shows the new or
    ''' changed row in name order.
    ''' </summary>
    Private Sub UserMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT OPERATOR_CODE,OPERATOR_NAME,OPERATOR_PASSWORD,ACTIVE FROM OPERATOR_MASTER ORDER BY OPERATOR_NAME", ConSNC)
        Dim ds As DataSet = New DataSet
        da.Fill(ds, "MASTER")
        ' Tables(0) is the "MASTER" table that Fill has just created, since the DataSet starts
        ' empty.
        DataGridView1.DataSource = ds.Tables(0)
        DataGridView1.Columns("OPERATOR_CODE").Width = 150
        DataGridView1.Columns("OPERATOR_NAME").Width = 250
        ' The password column is narrowed to its minimum width, so little of the stored value
        ' shows in the grid.
        DataGridView1.Columns("OPERATOR_PASSWORD").Width = DataGridView1.Columns("OPERATOR_PASSWORD").MinimumWidth
        ds = Nothing
        da = Nothing
    End Sub

    ''' <summary>
    ''' Returns the form to add mode: Add is on, Edit is off, and the grid can be used again to pick
    ''' a row.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtUserCode.Clear()
        TxtUserName.Clear()
        TxtPassword.Clear()
        TxtRePassword.Clear()
        DataGridView1.Enabled = True
        BtnAdd.Enabled = True
        BtnEdit.Enabled = False
        LblPasswordMatching.Visible = False
        TxtUserName.Focus()
    End Sub

    ''' <summary>
    ''' Enters edit mode. The grid is disabled so the loaded code cannot change until Clear
    ''' re-enables it. Values are read from CurrentRow, which the double-click has selected.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        BtnAdd.Enabled = False
        BtnEdit.Enabled = True
        DataGridView1.Enabled = False
        TxtUserCode.Text = DataGridView1.CurrentRow.Cells("OPERATOR_CODE").Value.ToString
        TxtUserName.Text = DataGridView1.CurrentRow.Cells("OPERATOR_NAME").Value.ToString
        TxtPassword.Text = DataGridView1.CurrentRow.Cells("OPERATOR_PASSWORD").Value.ToString
        TxtRePassword.Text = DataGridView1.CurrentRow.Cells("OPERATOR_PASSWORD").Value.ToString
        ' The ACTIVE value is copied as text into the combo box, so it matches only if the stored
        ' value is the same as one of the combo's entries.
        CmbActive.Text = DataGridView1.CurrentRow.Cells("ACTIVE").Value.ToString
        LblPasswordMatching.Visible = False
    End Sub

    Private Sub TxtRePassword_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRePassword.Leave
        ' When both boxes are empty there is nothing to compare, so the label is hidden instead of
        ' reporting a match.
        If TxtRePassword.Text = "" And TxtPassword.Text = "" Then
            LblPasswordMatching.Visible = False
        Else
            If TxtPassword.Text = TxtRePassword.Text Then
                LblPasswordMatching.Text = "Password matched !"
                LblPasswordMatching.ForeColor = Color.Green
                LblPasswordMatching.Visible = True
            Else
                LblPasswordMatching.Text = "Password not matched !"
                LblPasswordMatching.ForeColor = Color.Red
                LblPasswordMatching.Visible = True
            End If
        End If
    End Sub

    Private Sub BtnAuthoritySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAuthoritySetting.Click
        MenuAuthoritySetting.ShowDialog()
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If DataValidity() = False Then Exit Sub
        ' Answering No stops here, before the database is touched.
        If MessageBox.Show("You are sure to create account of " & TxtUserName.Text.Trim & " ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim CmdSearch As SqlCommand = New SqlCommand("", ConSNC)
        CmdSearch.CommandText = "SELECT COUNT(*) FROM OPERATOR_MASTER WHERE OPERATOR_NAME=@NAME"
        CmdSearch.Parameters.AddWithValue("@NAME", TxtUserName.Text.Trim)
        ConSNC.Open()
        ' COUNT(*) is compared as text, so any count other than "0" means the trimmed name is
        ' already taken.
        If CmdSearch.ExecuteScalar.ToString.Trim <> "0" Then
            ConSNC.Close()
            MessageBox.Show(TxtUserName.Text & " already have an account !" & vbNewLine & "you can't enter duplicate user name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The old @NAME must be removed before the insert adds @NAME again. The MAX query
            ' itself takes no parameters.
            CmdSearch.Parameters.Clear()
            ' Codes are cast to integers before MAX, so "10" ranks above "9". For example, codes
            ' 1, 2 and 7 give 8.
            CmdSearch.CommandText = "SELECT MAX(CAST(OPERATOR_CODE AS INTEGER))+1 FROM OPERATOR_MASTER"
            TxtUserCode.Text = CmdSearch.ExecuteScalar.ToString.Trim
            ' On an empty table MAX returns NULL, ExecuteScalar gives DBNull, and its text is "",
            ' so the first code becomes 1.
            TxtUserCode.Text = IIf(TxtUserCode.Text = "", 1, TxtUserCode.Text)
            ' Every new account is put in GROUP_CODE '001'. The password is stored as typed,
            ' without trimming.
            CmdSearch.CommandText = "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) " & _
                                    "VALUES(@CODE,@NAME,'001',@PASSWORD,@ACTIVE)"
            CmdSearch.Parameters.AddWithValue("@CODE", TxtUserCode.Text)
            CmdSearch.Parameters.AddWithValue("@NAME", TxtUserName.Text.Trim)
            CmdSearch.Parameters.AddWithValue("@PASSWORD", TxtPassword.Text)
            CmdSearch.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
            CmdSearch.ExecuteNonQuery()
            ConSNC.Close()
            CmdSearch = Nothing

            MessageBox.Show("User account of " & TxtUserName.Text.Trim & " has been successfully created !", "Saved !", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Clears the inputs and reloads the grid through the same handlers the buttons and
            ' form load use.
            BtnClear_Click(New Object, New System.EventArgs)
            UserMaster_Load(New Object, New System.EventArgs)

        End If
    End Sub
    ''' <summary>
    ''' Checks the fields in a fixed order: name, password, password match, then activation. On the
    ''' first failure it shows one message, focuses that control and returns False. The name is
    ''' checked after trimming, but the passwords are compared exactly as typed.
    ''' </summary>
    Function DataValidity() As Boolean
        If TxtUserName.Text.Trim = "" Then
            MessageBox.Show("Blank User Name not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtUserName.Focus()
            Return False
        ElseIf TxtPassword.Text = "" Then
            MessageBox.Show("Blank Password not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPassword.Focus()
            Return False
        ElseIf TxtPassword.Text <> TxtRePassword.Text Then
            MessageBox.Show("Password not matching !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtRePassword.Focus()
            Return False
        ElseIf CmbActive.Text.Trim = "" Then
            MessageBox.Show("Select activation mode !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbActive.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Depends on TxtUserCode, which only the grid double-click fills. The code is the key in the
    ''' update and is never changed here.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        If DataValidity() = False Then Exit Sub
        If MessageBox.Show("You are sure to update user account ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim CmdSearch As SqlCommand = New SqlCommand("", ConSNC)
        ' The record's own code is excluded, so saving with an unchanged name does not count as a
        ' duplicate.
        CmdSearch.CommandText = "SELECT COUNT(*) FROM OPERATOR_MASTER WHERE OPERATOR_NAME=@NAME AND OPERATOR_CODE<>@CODE"
        CmdSearch.Parameters.AddWithValue("@NAME", TxtUserName.Text.Trim)
        CmdSearch.Parameters.AddWithValue("@CODE", TxtUserCode.Text.Trim)
        ConSNC.Open()
        If CmdSearch.ExecuteScalar.ToString.Trim <> "0" Then
            ConSNC.Close()
            MessageBox.Show(TxtUserName.Text & " already have an account !" & vbNewLine & "you can't enter duplicate user name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' All earlier parameters are removed, so the update can add @NAME and @CODE again
            ' along with its new values.
            CmdSearch.Parameters.Clear()
            CmdSearch.CommandText = "UPDATE OPERATOR_MASTER SET OPERATOR_NAME=@NAME,OPERATOR_PASSWORD=@PASSWORD,ACTIVE=@ACTIVE WHERE OPERATOR_CODE=@CODE"
            CmdSearch.Parameters.AddWithValue("@NAME", TxtUserName.Text.Trim)
            CmdSearch.Parameters.AddWithValue("@PASSWORD", TxtPassword.Text)
            CmdSearch.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
            CmdSearch.Parameters.AddWithValue("@CODE", TxtUserCode.Text.Trim)
            CmdSearch.ExecuteNonQuery()
            ConSNC.Close()
            CmdSearch = Nothing

            MessageBox.Show("User account of " & TxtUserName.Text.Trim & " has been successfully updated !", "Saved !", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BtnClear_Click(New Object, New System.EventArgs)
            UserMaster_Load(New Object, New System.EventArgs)

        End If
    End Sub
End Class
