' Provides a form for searching member records, picking one, editing it and saving the changes. On
' load, three combo boxes are filled from the name prefix and group tables. BtnSearch fills the
' grid from the chosen filters. Double-clicking a row runs SelectRows, which stores the row's
' SerialNo, copies the record into the edit fields and swaps the search group boxes for the edit
' group box. BtnEnroll writes the fields back with WHERE SL_NO=SerialNo, so SelectRows must run
' first; until then SerialNo is 0. ClearData swaps the views back, and every query is built in the
' shared SQL variable and run on ConSelteVia.
Imports System.Data.SqlClient
Public Class UpdateMemberDetail
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ClearData()
    End Sub

    ''' <summary>
    ''' Returns the form to its search view, which is the reverse of the visibility changes in
    ''' SelectRows. The title and category combos keep their values, and SerialNo is not reset.
    ''' </summary>
    Public Sub ClearData()
        TxtEmailID.Clear()
        TxtMemberName.Clear()
        MTxtCellNo.Clear()
        TxtMemberSurname.Clear()
        TxtMembershipNo.Clear()
        TxtMemberSurname.Focus()

        GroupBox2.Visible = False
        GrbSearchedRecord.Visible = True
        GrbSelectRecordDetail.Visible = True
        GrbUpdate.Visible = True
    End Sub

    Private Sub BtnEnroll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnroll.Click
        ' Title, name and category are required, and each check stops at the first failure.
        ' Surname, membership number, cell number and e-mail may be blank.
        If CmbMemberTitle.Text.Trim = "" Then
            MessageBox.Show("Blank Member Title not allowed !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbMemberTitle.Focus()
            Exit Sub
        End If
        If TxtMemberName.Text.Trim = "" Then
            MessageBox.Show("Plz Enter Member Name !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMemberName.Focus()
            Exit Sub
        End If
        If CmbMembershipCategory.Text.Trim = "" Then
            MessageBox.Show("Plz Select Membership Category !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbMembershipCategory.Focus()
            Exit Sub
        End If
        ' The cell number is only checked when it is filled in. For example, "0987654321" fails
        ' the first-digit check, "98765" fails the length check and "9876543210" passes. Only a
        ' minimum length is enforced, so entries longer than 10 characters are accepted.
        If MTxtCellNo.Text.Trim <> "" Then
            If MTxtCellNo.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first digit of Cell no 0 is not allowed !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MTxtCellNo.Focus()
                Exit Sub
            End If
            If MTxtCellNo.Text.Trim.Length < 10 Then
                MessageBox.Show("Cell No must be in 10 digit !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MTxtCellNo.Focus()
                Exit Sub
            End If
        End If

        If MessageBox.Show("You r sure to Update this record ?", "Sure ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        'Update record
        SQL = "UPDATE MEMBER_DETAIL SET MEMBER_NAME_TITLE=@MEMBER_NAME_TITLE," & _
            "MEMBER_NAME=@MEMBER_NAME," & _
            "MEMBER_SURNAME=@MEMBER_SURNAME," & _
            "MEMBERSHIP_NO=@MEMBERSHIP_NO," & _
            "MEMBERSHIP_CATEGORY_CODE=@MEMBERSHIP_CATEGORY_CODE," & _
            "CELL_NO=@CELL_NO," & _
            "EMAIL_ID=@EMAIL_ID " & _
            "WHERE SL_NO=" & SerialNo
        Dim CMD As New SqlCommand(SQL, ConSelteVia)
        CMD.Parameters.AddWithValue("@MEMBER_NAME_TITLE", CmbMemberTitle.Text.Trim)
        CMD.Parameters.AddWithValue("@MEMBER_NAME", TxtMemberName.Text.Trim)
        CMD.Parameters.AddWithValue("@MEMBER_SURNAME", TxtMemberSurname.Text.Trim)
        CMD.Parameters.AddWithValue("@MEMBERSHIP_NO", TxtMembershipNo.Text.Trim)
        ' When no category is selected, SelectedValue is Nothing, and If() sends an empty string
        ' in its place.
        CMD.Parameters.AddWithValue("@MEMBERSHIP_CATEGORY_CODE", If(CmbMembershipCategory.SelectedValue, ""))
        CMD.Parameters.AddWithValue("@CELL_NO", MTxtCellNo.Text.Trim)
        CMD.Parameters.AddWithValue("@EMAIL_ID", TxtEmailID.Text.Trim)
        ' The connection is opened before the Try, so Finally only runs once it is open and closes
        ' it even if the update throws. An exception still propagates, so the success message is
        ' then skipped.
        ConSelteVia.Open()
        Try
            CMD.ExecuteNonQuery()
        Finally
            ConSelteVia.Close()
        End Try
        MessageBox.Show("Record Successfully Updated !", "Updated !", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' ClearData runs before the refresh, and because it leaves SerialNo untouched, the refresh
        ' query below still targets the record just saved.
        ClearData()
        'Refresh Search
        SQL = "SELECT M.SL_NO AS SerialNo,M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME AS MEMBER_NAME,M.MEMBERSHIP_NO,G.GROUP_TYPE AS MEMBERSHIP,M.CELL_NO,M.EMAIL_ID " & _
             "FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE M.MEMBERSHIP_CATEGORY_CODE=G.GROUP_CODE AND M.SL_NO=" & SerialNo
        Dim DA As New SqlDataAdapter(SQL, ConSelteVia)
        Dim DSSerial As New DataSet
        DA.Fill(DSSerial, "RECORD")
        DataGridView1.DataSource = DSSerial.Tables(0)
        DA = Nothing
        DSSerial = Nothing

        ' Calls the label's click handler directly to collapse the search panel. The count text is
        ' set to 1 rather than read from the result.
        LblHideGroupbox_Click(New Object, New System.EventArgs) 'Hide Groupbox
        LblMessage.Text = "Total no. of records founded: 1"
        LblMessage.ForeColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Key of the record currently loaded for editing. SelectRows sets it, and the update and
    ''' refresh queries both read it.
    ''' </summary>
    Dim SerialNo As Integer

    Private Sub AddNewPerson_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the title list with active prefixes. Both the display text and the value are the
        ' trimmed prefix, so the title saved is the text shown.
        SQL = "SELECT RTRIM(PREFIX) AS PREFIX FROM NAME_PREFIX_MASTER WHERE ACTIVE='Y'"
        Dim DA1 As New SqlDataAdapter(SQL, ConSelteVia)
        Dim DS1 As New DataSet
        DA1.Fill(DS1, "RECORDS")
        CmbMemberTitle.DataSource = DS1.Tables(0)
        CmbMemberTitle.DisplayMember = "PREFIX"
        CmbMemberTitle.ValueMember = "PREFIX"
        DS1 = Nothing
        DA1 = Nothing

        GroupMaster()

        ' These defaults are set after the lists are bound, so the text can match an item that has
        ' already been loaded.
        CmbMemberTitle.Text = "DR."
        CmbMembershipCategory.Text = "MPSOS"

        'Search Panel
        SQL = "SELECT GROUP_CODE,GROUP_TYPE FROM GROUP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT 0,'--ALL--' ORDER BY GROUP_TYPE"
        Dim DASearch As New SqlDataAdapter(SQL, ConSelteVia)
        Dim DSSearch As New DataSet
        DASearch.Fill(DSSearch, "RECORDS")
        CmbMembership.DataSource = DSSearch.Tables(0)
        CmbMembership.DisplayMember = "GROUP_TYPE"
        CmbMembership.ValueMember = "GROUP_CODE"
        DSSearch = Nothing
        DASearch = Nothing

        ' Index 0 is the full-name search in BtnSearch.
        CmbSearchBy.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Binds the edit form's category list with GROUP_CODE as its value. SelectRows relies on this
    ''' when it assigns the stored category code to SelectedValue.
    ''' </summary>
    Public Sub GroupMaster()
        SQL = "SELECT GROUP_CODE,GROUP_TYPE FROM GROUP_MASTER WHERE ACTIVE='Y' ORDER BY GROUP_TYPE"
        Dim DA2 As New SqlDataAdapter(SQL, ConSelteVia)
        Dim DS2 As New DataSet
        DA2.Fill(DS2, "RECORDS")
        CmbMembershipCategory.DataSource = DS2.Tables(0)
        CmbMembershipCategory.DisplayMember = "GROUP_TYPE"
        CmbMembershipCategory.ValueMember = "GROUP_CODE"
        DS2 = Nothing
        DA2 = Nothing
    End Sub

    ''' <summary>
    ''' Opens the group master screen as a child of the MDI window, on its group tab, so that
    ''' categories can be added.
    ''' </summary>
    Private Sub LnkLblAddCategory_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkLblAddCategory.LinkClicked
        MoreMaster.MdiParent = MDIEmailSmsSystem
        MoreMaster.Show()
        MoreMaster.TabControl1.SelectedTab = MoreMaster.TabPage_GroupMaster
        MoreMaster.Text = "Donator Group MASTER"
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub UpdateMemberDetail_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        CmbMembership.Focus()
    End Sub

    ''' <summary>
    ''' While the pointer is over the hint link, the hint panel temporarily replaces the search
    ''' inputs, and MouseLeave restores them.
    ''' </summary>
    Private Sub LinkLabel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.MouseEnter
        PnlHint.Visible = True
        CmbSearchBy.Visible = False
        TxtSearchValue.Visible = False
        CmbMembership.Visible = False
    End Sub

    Private Sub LinkLabel1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.MouseLeave
        PnlHint.Visible = False
        CmbSearchBy.Visible = True
        TxtSearchValue.Visible = True
        CmbMembership.Visible = True
    End Sub

    Private Sub LblHideGroupbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblHideGroupbox.Click
        GroupBox6.Visible = False
        LblSearchPanel.Visible = True
        DataGridView1.Focus()
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        ' SL_NO is selected first because SelectRows reads the key from cell 0 of the grid.
        SQL = "SELECT M.SL_NO AS SerialNo,M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME AS MEMBER_NAME,M.MEMBERSHIP_NO,G.GROUP_TYPE AS MEMBERSHIP,M.CELL_NO,M.EMAIL_ID FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE G.GROUP_CODE=M.MEMBERSHIP_CATEGORY_CODE"
        If CmbMembership.Text <> "--ALL--" Then
            SQL = SQL & " AND M.MEMBERSHIP_CATEGORY_CODE=@MEMBERSHIP_CATEGORY_CODE"
        End If

        'STRICT SEARCH CONDITION
        If RDBSearchOn.Checked Then
            'STRICT SEARCH ON
            'STRICT SEARCH ON CondItioNS
            If CmbSearchBy.SelectedIndex = 0 Then
                SQL = SQL & " AND M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME=@SEARCH_VALUE"
            ElseIf CmbSearchBy.SelectedIndex = 1 Then
                SQL = SQL & " AND M.MEMBERSHIP_NO=@SEARCH_VALUE"
            ElseIf CmbSearchBy.SelectedIndex = 2 Then
                SQL = SQL & " AND M.CELL_NO=@SEARCH_VALUE"
            ElseIf CmbSearchBy.SelectedIndex = 3 Then
                SQL = SQL & " AND M.EMAIL_ID=@SEARCH_VALUE"
            End If
        Else
            'STRICT SEARCH OFF
            'STRICT SEARCH OFF CONDITIONS
            If CmbSearchBy.SelectedIndex = 0 Then
                SQL = SQL & " AND M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME LIKE '%'+@SEARCH_VALUE+'%'"
            ElseIf CmbSearchBy.SelectedIndex = 1 Then
                SQL = SQL & " AND M.MEMBERSHIP_NO LIKE '%'+@SEARCH_VALUE+'%'"
            ElseIf CmbSearchBy.SelectedIndex = 2 Then
                SQL = SQL & " AND M.CELL_NO LIKE '%'+@SEARCH_VALUE+'%'"
            ElseIf CmbSearchBy.SelectedIndex = 3 Then
                SQL = SQL & " AND M.EMAIL_ID LIKE '%'+@SEARCH_VALUE+'%'"
            End If
        End If
        ' If SelectedIndex is outside 0 to 3, no search condition is added. @SEARCH_VALUE is still
        ' passed but goes unused.
        SQL = SQL & " ORDER BY MEMBER_NAME"
        LblMessage.Text = "Record Searching ..."
        LblMessage.ForeColor = Color.Red
        ' Refresh repaints the label at once, so "Record Searching ..." is visible while Fill
        ' blocks the UI thread.
        LblMessage.Refresh()
        Dim DA As New SqlDataAdapter(SQL, ConSelteVia)
        If CmbMembership.Text <> "--ALL--" Then
            ' The category code is read from SelectedValue, so this line needs an item to be
            ' selected in CmbMembership.
            DA.SelectCommand.Parameters.AddWithValue("@MEMBERSHIP_CATEGORY_CODE", CmbMembership.SelectedValue.ToString.Trim)
        End If
        DA.SelectCommand.Parameters.AddWithValue("@SEARCH_VALUE", TxtSearchValue.Text)
        Dim DS As New DataSet
        DA.Fill(DS, "REPORT")
        DataGridView1.DataSource = DS.Tables("REPORT")

        LblMessage.Text = "Total no. of records founded: " & DS.Tables("REPORT").Rows.Count
        LblMessage.ForeColor = Color.Blue
        ' When the search returns no rows, the group box for selecting a record is hidden, since
        ' there is nothing to pick.
        If DS.Tables("REPORT").Rows.Count = 0 Then
            GrbSelectRecordDetail.Visible = False
        Else
            GrbSelectRecordDetail.Visible = True
        End If

        DS = Nothing
        DA = Nothing
    End Sub

    ''' <summary>
    ''' Reopens the search panel that LblHideGroupbox_Click collapsed.
    ''' </summary>
    Private Sub LblSearchPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSearchPanel.Click
        GroupBox6.Visible = True
        LblSearchPanel.Visible = False
        CmbMembership.Focus()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        SelectRows(DataGridView1.CurrentRow.Index)
    End Sub

    ''' <summary>
    ''' index is the grid row to load. The grid's RowCount is checked first, so an empty grid only
    ''' shows a message.
    ''' </summary>
    Public Sub SelectRows(ByVal index As Int16)
        If DataGridView1.RowCount = 0 Then
            MessageBox.Show("Sorry, No any record available for Updation !", "Sorry !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The key is converted implicitly from the cell's text into the Integer field, so column 0
        ' must hold a numeric SL_NO.
        SerialNo = DataGridView1.Rows(index).Cells(0).Value.ToString.Trim
        SQL = "SELECT MEMBER_NAME_TITLE,MEMBER_NAME,MEMBER_SURNAME,MEMBERSHIP_NO,MEMBERSHIP_CATEGORY_CODE,CELL_NO,EMAIL_ID FROM MEMBER_DETAIL WHERE SL_NO=" & SerialNo
        ' The lines below read DSGlobal.Tables(0).Rows(0), so they expect this call to have loaded
        ' the row for the query just placed in SQL.
        DSGlobalRowsLoad(ConSelteVia)
        CmbMemberTitle.Text = DSGlobal.Tables(0).Rows(0).Item(0).ToString.Trim
        TxtMemberName.Text = DSGlobal.Tables(0).Rows(0).Item(1).ToString.Trim
        TxtMemberSurname.Text = DSGlobal.Tables(0).Rows(0).Item(2).ToString.Trim
        TxtMembershipNo.Text = DSGlobal.Tables(0).Rows(0).Item(3).ToString.Trim
        ' The category is selected by its code, which matches the ValueMember set in GroupMaster.
        CmbMembershipCategory.SelectedValue = DSGlobal.Tables(0).Rows(0).Item(4)
        MTxtCellNo.Text = DSGlobal.Tables(0).Rows(0).Item(5).ToString.Trim
        TxtEmailID.Text = DSGlobal.Tables(0).Rows(0).Item(6).ToString.Trim

        GroupBox2.Visible = True
        GrbSearchedRecord.Visible = False
        GrbSelectRecordDetail.Visible = False
        GrbUpdate.Visible = False

        TxtMemberSurname.Focus()
    End Sub

End Class
