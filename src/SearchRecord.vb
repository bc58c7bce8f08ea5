' Lets a user list members, optionally narrowed to one active membership group, and search them by
' name, membership number, cell number or e-mail. The Shown handler fills the group combo, which
' both the Process and Search handlers read to decide whether to add a category filter. Both
' handlers build their query in the shared SQL variable and run it on the ConSydaraBen connection.
' They bind the result to the same grid, report its row count in LblMessage and set widths for
' columns 0, 1, 2 and 4.
Imports System.Data.SqlClient

Public Class SearchRecord

    Private Sub MembershipwiseReport_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized

        ' The UNION ALL adds a pseudo-group with code 0 and text '--ALL--'. The other handlers
        ' detect it by its display text, not by that code.
        SQL = "SELECT GROUP_CODE,GROUP_TYPE FROM GROUP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT 0,'--ALL--' ORDER BY GROUP_TYPE"
        Dim SDAGRPGRA As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSGRPGRA As New DataSet
        SDAGRPGRA.Fill(DSGRPGRA, "RECORDS")
        CmbMembershipCategory.DataSource = DSGRPGRA.Tables(0)
        CmbMembershipCategory.DisplayMember = "GROUP_TYPE"
        CmbMembershipCategory.ValueMember = "GROUP_CODE"
        DSGRPGRA = Nothing : SDAGRPGRA = Nothing

        ' The search-by index chosen here feeds BtnSearch: 0 is the full name, 1 the membership
        ' number, 2 the cell number and 3 the e-mail.
        CmbSearchBy.SelectedIndex = 0
        CmbSearchBy.Focus()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        ' The full name joins title, name and surname with spaces. In SQL Server a NULL part makes
        ' the whole name NULL.
        SQL = "SELECT M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME AS MEMBER_NAME,M.MEMBERSHIP_NO,G.GROUP_TYPE AS MEMBERSHIP,M.CELL_NO,M.EMAIL_ID FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE G.GROUP_CODE=M.MEMBERSHIP_CATEGORY_CODE"
        If CmbMembershipCategory.Text <> "--ALL--" Then
            SQL = SQL & " AND M.MEMBERSHIP_CATEGORY_CODE=@CategoryCode"
        End If
        ' MEMBER_NAME here is the alias of the concatenated name, so rows sort by title first: "Dr
        ' A Roy" comes before "Mr B Das".
        SQL = SQL & " ORDER BY MEMBER_NAME"

        ' Refresh repaints the label at once, so the red busy text shows while Fill blocks the UI
        ' thread.
        LblMessage.Text = "Membership Detail Processing ..." : LblMessage.ForeColor = Color.Red : LblMessage.Refresh()
        Dim SDAGRPGRA As New SqlDataAdapter(SQL, ConSydaraBen)
        If CmbMembershipCategory.Text <> "--ALL--" Then
            ' This parameter is added only under the same '--ALL--' test that added @CategoryCode
            ' to the SQL, so the two stay in step.
            SDAGRPGRA.SelectCommand.Parameters.AddWithValue("@CategoryCode", CmbMembershipCategory.SelectedValue.ToString.Trim)
        End If
        Dim DSGRPGRA As New DataSet
        SDAGRPGRA.Fill(DSGRPGRA, "REPORT")
        DataGridView1.DataSource = DSGRPGRA.Tables("REPORT")
        LblMessage.Text = "Total no. of Members is : " & DSGRPGRA.Tables("REPORT").Rows.Count : LblMessage.ForeColor = Color.Blue
        DSGRPGRA = Nothing : SDAGRPGRA = Nothing

        ' The indexes follow the SELECT column order. Column 3, the cell number, keeps its default
        ' width.
        DataGridView1.Columns(0).Width = 280
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(2).Width = 140
        DataGridView1.Columns(4).Width = 220
    End Sub

    Private Sub BtnSearchDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearchDisplay.Click
        GroupBox4.Visible = True
        BtnSearchDisplay.Enabled = False
        CmbSearchBy.Focus()
    End Sub

    Private Sub LblHideGroupbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblHideGroupbox.Click
        GroupBox4.Visible = False
        BtnSearchDisplay.Enabled = True
        CmbMembershipCategory.Focus()
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        SQL = "SELECT M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME AS MEMBER_NAME,M.MEMBERSHIP_NO,G.GROUP_TYPE AS MEMBERSHIP,M.CELL_NO,M.EMAIL_ID FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE G.GROUP_CODE=M.MEMBERSHIP_CATEGORY_CODE"
        If CmbMembershipCategory.Text <> "--ALL--" Then
            SQL = SQL & " AND M.MEMBERSHIP_CATEGORY_CODE=@CategoryCode"
        End If

        ' An exact match on the name needs the whole spaced string, for example "Mr John Smith".
        ' The contains branch wraps the value in % wildcards, so "98" matches any cell number
        ' holding "98".
        If RDBSearchOn.Checked = True Then
            If CmbSearchBy.SelectedIndex = 0 Then
                SQL = SQL & " AND M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME=@SearchValue"
            ElseIf CmbSearchBy.SelectedIndex = 1 Then
                SQL = SQL & " AND M.MEMBERSHIP_NO=@SearchValue"
            ElseIf CmbSearchBy.SelectedIndex = 2 Then
                SQL = SQL & " AND M.CELL_NO=@SearchValue"
            ElseIf CmbSearchBy.SelectedIndex = 3 Then
                SQL = SQL & " AND M.EMAIL_ID=@SearchValue"
            End If
        Else
            If CmbSearchBy.SelectedIndex = 0 Then
                SQL = SQL & " AND M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME LIKE '%'+@SearchValue+'%'"
            ElseIf CmbSearchBy.SelectedIndex = 1 Then
                SQL = SQL & " AND M.MEMBERSHIP_NO LIKE '%'+@SearchValue+'%'"
            ElseIf CmbSearchBy.SelectedIndex = 2 Then
                SQL = SQL & " AND M.CELL_NO LIKE '%'+@SearchValue+'%'"
            ElseIf CmbSearchBy.SelectedIndex = 3 Then
                SQL = SQL & " AND M.EMAIL_ID LIKE '%'+@SearchValue+'%'"
            End If
        End If
        SQL = SQL & " ORDER BY MEMBER_NAME"

        LblMessage.Text = "Record Searching ..." : LblMessage.ForeColor = Color.Red : LblMessage.Refresh()
        Dim SDAGRPGRA As New SqlDataAdapter(SQL, ConSydaraBen)
        If CmbMembershipCategory.Text <> "--ALL--" Then
            SDAGRPGRA.SelectCommand.Parameters.AddWithValue("@CategoryCode", CmbMembershipCategory.SelectedValue.ToString.Trim)
        End If
        ' This is added even when the index is outside 0 to 3. No condition then uses it, and the
        ' query returns the unsearched list.
        SDAGRPGRA.SelectCommand.Parameters.AddWithValue("@SearchValue", TxtSearchValue.Text)
        Dim DSGRPGRA As New DataSet
        SDAGRPGRA.Fill(DSGRPGRA, "REPORT")
        DataGridView1.DataSource = DSGRPGRA.Tables("REPORT")
        LblMessage.Text = "Total no. of records founded: " & DSGRPGRA.Tables("REPORT").Rows.Count : LblMessage.ForeColor = Color.Blue
        DSGRPGRA = Nothing : SDAGRPGRA = Nothing

        DataGridView1.Columns(0).Width = 280
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(2).Width = 140
        DataGridView1.Columns(4).Width = 220
    End Sub

    Private Sub LinkLabel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1.MouseEnter
        ' The hint panel takes the place of the search controls while the pointer is over the
        ' link. MouseLeave restores them.
        PnlHint.Visible = True : CmbSearchBy.Visible = False : TxtSearchValue.Visible = False
    End Sub

    Private Sub LinkLabel1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1.MouseLeave
        PnlHint.Visible = False : CmbSearchBy.Visible = True : TxtSearchValue.Visible = True
    End Sub
End Class
