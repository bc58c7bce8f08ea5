' Maintains four lookup tables (districts, donor groups, family groups and donation centres) on
' one tabbed form, where each tab pairs a grid with entry fields and add and update buttons. Each
' table follows the same cycle: a Show_ method reloads the grid from the database, a grid click
' copies the current row into the fields and enables the update button, and validation and a
' Yes/No prompt come before an insert or update command. After the command runs, the fields are
' cleared and the grid is reloaded. New district, group and family codes are computed as the
' current maximum plus one just before inserting, while donation centre codes are typed by the
' user. Every method that queries sets the shared SQL string first and uses the shared connection
' ConSydaraBen, and district rows are also kept in a class-level DataSet so the district name box
' can filter them in memory as the user types.
Imports System.Data
Imports System.Data.SqlClient
Public Class MoreMaster
    ''' <summary>
    ''' Adapter for the district grid, kept at class level alongside DSDistrict; Show_District
    ''' replaces it with a new one on every call.
    ''' </summary>
    Dim AdpDistrict As SqlDataAdapter
    ''' <summary>
    ''' Holds the district rows loaded by Show_District; Txt_District_KeyUp filters Tables(0) of
    ''' this DataSet, so it must have been filled first, which the form's Load handler does.
    ''' </summary>
    Dim DSDistrict As New DataSet


#Region "TAB_SWITCH"

    ''' <summary>
    ''' Reloads the selected tab's table from the database each time the tab changes, so saved edits
    ''' show up; setting SelectedTab from the tool strip also lands here. Reselecting the tab
    ''' already shown raises no event and does not reload.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        If TabControl1.SelectedTab.Name = "TabPage_DistrictMaster" Then

            Show_District()
        ElseIf TabControl1.SelectedTab.Name = "TabPage_GroupMaster" Then

            Show_Group()
        ElseIf TabControl1.SelectedTab.Name = "TabPage_FamilyGroup" Then

            Show_Family_Group()
        ElseIf TabControl1.SelectedTab.Name = "TabPage_DonationCentre" Then

            Show_DonationCentre()
        End If

    End Sub
#End Region

#Region "BUTTON_Close"
    ''' <summary>
    ''' Closes the form; same body as Button3_Click, Button10_Click, Button13_Click and
    ''' TSClose_Click.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub
#End Region

#Region "DONATION_CENTRE"
    Private Sub Show_DonationCentre()

        ' SELECT * returns every column and the width lines below look columns up by name, so
        ' CENTRE_CODE, CENTRE and ACTIVE must be among the table's columns or Columns(name)
        ' returns Nothing and setting Width throws.
        SQL = "SELECT * FROM DONATION_CENTRE_MASTER ORDER BY CENTRE_CODE"
        Dim AdpDonationCentre As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSDonation As New DataSet
        ' Fill opens and closes ConSydaraBen by itself when it is closed, so no explicit Open is
        ' needed for loading grids.
        AdpDonationCentre.Fill(DSDonation, "DONATION_CENTRE_MASTER")

        DGV_DonationCentreMaster.DataSource = DSDonation
        DGV_DonationCentreMaster.DataMember = "DONATION_CENTRE_MASTER"

        DGV_DonationCentreMaster.Columns("CENTRE_CODE").Width = 150
        DGV_DonationCentreMaster.Columns("CENTRE").Width = 250
        DGV_DonationCentreMaster.Columns("ACTIVE").Width = 150

        ' Clearing the locals only drops these references; the grid still holds the DataSet
        ' through DataSource, so the rows stay on screen until the next reload replaces it.
        DSDonation = Nothing
        AdpDonationCentre = Nothing

    End Sub
#End Region

#Region "FAMILY GROUP"
    Private Sub Show_Family_Group()

        ' Same load-and-bind pattern as Show_DonationCentre, with a fresh DataSet each call so no
        ' earlier rows remain.
        SQL = "SELECT * FROM FAMILY_GROUP_MASTER ORDER BY FAMILY_CODE"
        Dim AdpFamilyMaster As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSFamilyGroup As New DataSet
        AdpFamilyMaster.Fill(DSFamilyGroup, "FAMILY_GROUP_MASTER")

        DGV_FAMILY.DataSource = DSFamilyGroup
        DGV_FAMILY.DataMember = "FAMILY_GROUP_MASTER"

        DGV_FAMILY.Columns("FAMILY_CODE").Width = 150
        DGV_FAMILY.Columns("FAMILY").Width = 250
        DGV_FAMILY.Columns("ACTIVE").Width = 150

        DSFamilyGroup = Nothing
        AdpFamilyMaster = Nothing

    End Sub
#End Region

#Region "GROUP  MASTER"
    Private Sub Show_Group()

        SQL = "SELECT * FROM GROUP_MASTER ORDER BY GROUP_CODE"
        Dim AdpGroupMaster As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSGroupMaster As New DataSet
        AdpGroupMaster.Fill(DSGroupMaster, "GROUP_MASTER")

        DGV_GROUP_MASTER.DataSource = DSGroupMaster
        DGV_GROUP_MASTER.DataMember = "GROUP_MASTER"

        ' GROUP_CODE, GROUP_TYPE and GROUP_VALUE must exist in GROUP_MASTER for these lookups to
        ' succeed.
        DGV_GROUP_MASTER.Columns("GROUP_CODE").Width = 150
        DGV_GROUP_MASTER.Columns("GROUP_TYPE").Width = 250
        DGV_GROUP_MASTER.Columns("GROUP_VALUE").Width = 150

        DSGroupMaster = Nothing
        AdpGroupMaster = Nothing

    End Sub

#End Region

#Region "DISTRICT_MASTER"
    ''' <summary>
    ''' Unlike the other Show_ methods, this reuses the class-level DSDistrict so the search box
    ''' keeps a table to filter.
    ''' </summary>
    Private Sub Show_District()
        '-----------  FOR DISTRICT DATAGRIDVIEW -------------
        SQL = "SELECT * FROM DISTRICT_MASTER ORDER BY DISTRICT"
        AdpDistrict = New SqlDataAdapter(SQL, ConSydaraBen)

        ' Clear empties the existing rows first so rows from earlier loads do not remain alongside
        ' the freshly filled ones.
        DSDistrict.Clear()
        AdpDistrict.Fill(DSDistrict, "DISTRICT_MASTER")
        ' The grid is bound to the same DataSet object every time, so it is detached first to make
        ' it rebind to the refilled table and rebuild its columns.
        DGV_DISTRICT.DataSource = Nothing
        DGV_DISTRICT.DataSource = DSDistrict
        DGV_DISTRICT.DataMember = "DISTRICT_MASTER"
        DGV_DISTRICT.Columns("DISTRICT").Width = 200
        DGV_DISTRICT.Columns("COUNTRY").Width = 120
        DGV_DISTRICT.Columns("STATE").Width = 100
        DGV_DISTRICT.Columns("DISTRICT_CODE").Width = 80

    End Sub

#End Region

#Region "FORM_LOAD"
    Private Sub MoreMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills the district grid and DSDistrict when the form opens, which the type-ahead search
        ' depends on.
        Show_District()

    End Sub
#End Region

#Region "DGV_DISTRICT_MASTER - CELL_CONTENT_CLICK"
    ''' <summary>
    ''' Takes the row from CurrentRow rather than e.RowIndex. COUNTRY_CODE goes through ToString, so
    ''' a database NULL there becomes an empty string, while the other cells are assigned directly.
    ''' </summary>
    Private Sub DGV_DISTRICT_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_DISTRICT.CellContentClick
        '-----------  DISTRICT DETAILS ----------------------
        Txt_DistrictCode.Text = DGV_DISTRICT.CurrentRow.Cells("DISTRICT_CODE").Value
        Txt_District.Text = DGV_DISTRICT.CurrentRow.Cells("DISTRICT").Value
        Txt_Country.Text = DGV_DISTRICT.CurrentRow.Cells("COUNTRY").Value
        Txt_State.Text = DGV_DISTRICT.CurrentRow.Cells("STATE").Value
        TxtCountryCode.Text = DGV_DISTRICT.CurrentRow.Cells("COUNTRY_CODE").Value.ToString()
        ' Setting SelectedItem picks the matching combo entry when the stored ACTIVE value is one
        ' of the combo's items.
        Cmb_DistrictActive.SelectedItem = DGV_DISTRICT.CurrentRow.Cells("ACTIVE").Value
        ' Button5 is the district update button, enabled only here and disabled again by
        ' District_Clear.
        Button5.Enabled = True

    End Sub
#End Region

#Region "CHECK_FILL_DISTRICT"
    ''' <summary>
    ''' Returns 1 when every required district field is filled and 0 otherwise. Checks stop at the
    ''' first empty field, which gets focus and a message. Text boxes are trimmed, so
    ''' whitespace-only counts as empty; the combo text is compared as is.
    ''' </summary>
    Private Function CHECK_FILL_DISTRICT() As Integer

        If Trim(Txt_District.Text) = "" Then

            Txt_District.Focus()
            MessageBox.Show("Please Enter District Name ", "Alert", MessageBoxButtons.OK)
            Return 0

        ElseIf Trim(Txt_State.Text) = "" Then

            Txt_State.Focus()
            MessageBox.Show("Please Enter State Name", "Alert", MessageBoxButtons.OK)
            Return 0

        ElseIf Trim(Txt_Country.Text) = "" Then

            Txt_Country.Focus()
            MessageBox.Show("Please Enter Country Name", "Alert", MessageBoxButtons.OK)
            Return 0

        ElseIf Cmb_DistrictActive.Text = "" Then

            Cmb_DistrictActive.Focus()
            MessageBox.Show("Please Select Active Status", "Alert", MessageBoxButtons.OK)
            Return 0

        Else
            Return 1
        End If

    End Function

#End Region

#Region "GET_DISTRICT_CODE"
    ''' <summary>
    ''' Puts the next district code into Txt_DistrictCode. MAX over an empty table returns NULL,
    ''' whose ToString is an empty string, so the first code is 1; with a highest code of 7, CInt
    ''' gives 7 and the box gets 8.
    ''' </summary>
    Private Sub Get_District_code()

        SQL = "SELECT MAX(DISTRICT_CODE) AS MAX_CODE FROM DISTRICT_MASTER"
        ' These locals shadow the class-level AdpDistrict and DSDistrict, so this query leaves the
        ' search data untouched.
        Dim AdpDistrict As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSDistrict As New DataSet
        AdpDistrict.Fill(DSDistrict, "DISTRICT_MASTER")

        If Trim(DSDistrict.Tables("DISTRICT_MASTER").Rows(0)("MAX_CODE").ToString()) = "" Then

            Txt_DistrictCode.Text = 1
        Else

            Txt_DistrictCode.Text = CInt(Trim(DSDistrict.Tables("DISTRICT_MASTER").Rows(0)("MAX_CODE").ToString())) + 1

        End If

        DSDistrict = Nothing
        AdpDistrict = Nothing

    End Sub

#End Region

#Region "UPDATE_DISTRICT_BUTTON"
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' The empty branches are the abort paths: failed validation or a No answer ends the click
        ' without updating.
        If CHECK_FILL_DISTRICT() <> 1 Then

        Else

            If MessageBox.Show("Do You Want To Update District", "UPDATE", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Else

                Update_District_Master()

            End If

        End If

    End Sub

#End Region

#Region "DISTRICT_CLEAR"
    ''' <summary>
    ''' Leaves Cmb_DistrictActive as it is and disables Button5, so no update can run until another
    ''' grid row is picked.
    ''' </summary>
    Private Sub District_Clear()

        Txt_Country.Clear()
        Txt_District.Clear()
        Txt_DistrictCode.Clear()
        Txt_State.Clear()
        TxtCountryCode.Clear()
        Button5.Enabled = False

    End Sub

#End Region

#Region "UPDTE_DISTIRCT_MASTER"
    Private Sub Update_District_Master()

        ' DISTRICT_CODE comes from the grid row picked earlier and selects the row to change; all
        ' other columns are overwritten with the trimmed field values.
        SQL = "UPDATE DISTRICT_MASTER SET DISTRICT=@DISTRICT,STATE=@STATE,COUNTRY=@COUNTRY,COUNTRY_CODE=@COUNTRY_CODE,ACTIVE=@ACTIVE WHERE DISTRICT_CODE=@DISTRICT_CODE"
        Dim CmdUpdateD As SqlCommand = New SqlCommand
        CmdUpdateD.Connection = ConSydaraBen
        CmdUpdateD.CommandText = SQL
        CmdUpdateD.CommandType = CommandType.Text
        CmdUpdateD.Parameters.AddWithValue("@DISTRICT", Trim(Txt_District.Text))
        CmdUpdateD.Parameters.AddWithValue("@STATE", Trim(Txt_State.Text))
        CmdUpdateD.Parameters.AddWithValue("@COUNTRY", Trim(Txt_Country.Text))
        CmdUpdateD.Parameters.AddWithValue("@COUNTRY_CODE", Trim(TxtCountryCode.Text))
        CmdUpdateD.Parameters.AddWithValue("@ACTIVE", Trim(Cmb_DistrictActive.Text))
        ' CInt throws if the code box is empty or not numeric; because Button5 is enabled only
        ' after a grid pick, the box normally holds that row's code.
        CmdUpdateD.Parameters.AddWithValue("@DISTRICT_CODE", CInt(Trim(Txt_DistrictCode.Text)))

        ' ExecuteNonQuery needs an open connection, unlike Fill, so it is opened just for this
        ' command and closed straight after.
        ConSydaraBen.Open()
        CmdUpdateD.ExecuteNonQuery()
        ConSydaraBen.Close()

        MessageBox.Show("District Successfully Update", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)

        District_Clear()
        Show_District()
        ' This runs after the local grid reloads, so the district list on the Sydara screen
        ' picks up the change.
        Sydara.DistrictLoad()
        CmdUpdateD = Nothing

    End Sub
#End Region

#Region "BUTTON_SAVE_NEW_DISTRICT"
    ''' <summary>
    ''' Validates, confirms and computes the next code, then inserts only when no row has the same
    ''' district, state and country. The same district name under a different state or country is
    ''' accepted.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click

        If CHECK_FILL_DISTRICT() <> 1 Then

        Else

            If MessageBox.Show("Do You Want To Add New District", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Else

                ' Runs before the duplicate check, so Txt_DistrictCode holds the freshly computed
                ' code even when the duplicate message ends the save.
                Get_District_code()

                SQL = "SELECT * FROM DISTRICT_MASTER WHERE DISTRICT=@DISTRICT AND STATE=@STATE AND COUNTRY=@COUNTRY"
                Dim AdpCheckDistrict As New SqlDataAdapter(SQL, ConSydaraBen)
                AdpCheckDistrict.SelectCommand.Parameters.AddWithValue("@DISTRICT", Trim(Txt_District.Text))
                AdpCheckDistrict.SelectCommand.Parameters.AddWithValue("@STATE", Trim(Txt_State.Text))
                AdpCheckDistrict.SelectCommand.Parameters.AddWithValue("@COUNTRY", Trim(Txt_Country.Text))
                Dim DSCheckDistrict As New DataSet
                AdpCheckDistrict.Fill(DSCheckDistrict, "DISTRICT_MASTER")

                ' Any matching row means the combination already exists, and nothing is inserted.
                If DSCheckDistrict.Tables("DISTRICT_MASTER").Rows.Count <> 0 Then

                    MessageBox.Show("District " & Txt_District.Text & " Already Exist", "Already Available", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else

                    Add_New_District()

                End If

            End If

        End If

    End Sub

#End Region

#Region "ADD_NEW_DISTRICT"
    ''' <summary>
    ''' Inserts with the code that Get_District_code placed in Txt_DistrictCode, so it must run
    ''' after that method.
    ''' </summary>
    Private Sub Add_New_District()

        SQL = "INSERT INTO DISTRICT_MASTER(DISTRICT_CODE,DISTRICT,STATE,COUNTRY,COUNTRY_CODE,ACTIVE) VALUES(@DISTRICT_CODE,@DISTRICT,@STATE,@COUNTRY,@COUNTRY_CODE,@ACTIVE)"
        Dim CmdInsertD As New SqlCommand
        CmdInsertD.CommandText = SQL
        CmdInsertD.CommandType = CommandType.Text
        CmdInsertD.Connection = ConSydaraBen
        CmdInsertD.Parameters.AddWithValue("@DISTRICT_CODE", CInt(Trim(Txt_DistrictCode.Text)))
        CmdInsertD.Parameters.AddWithValue("@DISTRICT", Trim(Txt_District.Text))
        CmdInsertD.Parameters.AddWithValue("@STATE", Trim(Txt_State.Text))
        CmdInsertD.Parameters.AddWithValue("@COUNTRY", Trim(Txt_Country.Text))
        CmdInsertD.Parameters.AddWithValue("@COUNTRY_CODE", Trim(TxtCountryCode.Text))
        CmdInsertD.Parameters.AddWithValue("@ACTIVE", Cmb_DistrictActive.Text)

        ConSydaraBen.Open()
        ' Try/Finally closes the connection even when the insert throws. The exception still
        ' propagates, so the success message and refresh below are skipped.
        Try
            CmdInsertD.ExecuteNonQuery()
        Finally
            ConSydaraBen.Close()
        End Try

        MessageBox.Show("District Successfully Added", "Save", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Clears the fields and reloads both this grid and the Sydara screen's district list, in
        ' the same order as the update path.
        District_Clear()
        Show_District()
        Sydara.DistrictLoad()
        CmdInsertD = Nothing

    End Sub

#End Region

#Region "GET_GROUP_CODE"
    ''' <summary>
    ''' Same max-plus-one scheme as Get_District_code, writing into Txt_GroupCode; an empty
    ''' GROUP_MASTER yields 1.
    ''' </summary>
    Private Sub Get_Group_code()

        SQL = "SELECT MAX(GROUP_CODE) AS MAX_CODE FROM GROUP_MASTER"
        Dim AdpGroup As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSGroup As New DataSet
        AdpGroup.Fill(DSGroup, "GROUP_MASTER")

        If Trim(DSGroup.Tables("GROUP_MASTER").Rows(0)("MAX_CODE").ToString()) = "" Then

            Txt_GroupCode.Text = 1
        Else

            Txt_GroupCode.Text = CInt(Trim(DSGroup.Tables("GROUP_MASTER").Rows(0)("MAX_CODE").ToString())) + 1

        End If

        DSGroup = Nothing
        AdpGroup = Nothing

    End Sub

#End Region

#Region "CHECK_FILL_GROUP"
    ''' <summary>
    ''' Returns 1 or 0 like CHECK_FILL_DISTRICT, checking the type, then the value, then the active
    ''' status.
    ''' </summary>
    Private Function CHECK_FILL_GROUP() As Integer

        If Trim(Txt_GroupType.Text) = "" Then

            Txt_GroupType.Focus()
            MessageBox.Show("Please Enter Group Type ", "Alert", MessageBoxButtons.OK)
            Return 0

        ElseIf Trim(Txt_GroupValue.Text) = "" Then

            Txt_GroupValue.Focus()
            MessageBox.Show("Please Enter Group Value", "Alert", MessageBoxButtons.OK)
            Return 0

        ElseIf Cmb_GroupActive.Text = "" Then

            Cmb_GroupActive.Focus()
            MessageBox.Show("Please Select Active Status", "Alert", MessageBoxButtons.OK)
            Return 0

        Else
            Return 1
        End If

    End Function

#End Region

#Region "ADD_NEW_GROUP"
    ''' <summary>
    ''' Relies on Button8_Click having called Get_Group_code, so Txt_GroupCode holds the new code
    ''' when it is read here.
    ''' </summary>
    Private Sub Add_New_Group()

        SQL = "INSERT INTO GROUP_MASTER(GROUP_CODE,GROUP_TYPE,GROUP_VALUE,ACTIVE) VALUES(@GROUP_CODE,@GROUP_TYPE,@GROUP_VALUE,@ACTIVE)"
        Dim CmdInsert As New SqlCommand
        CmdInsert.CommandText = SQL
        CmdInsert.CommandType = CommandType.Text
        CmdInsert.Connection = ConSydaraBen
        CmdInsert.Parameters.AddWithValue("@GROUP_CODE", CInt(Trim(Txt_GroupCode.Text)))
        CmdInsert.Parameters.AddWithValue("@GROUP_TYPE", Trim(Txt_GroupType.Text))
        CmdInsert.Parameters.AddWithValue("@GROUP_VALUE", Trim(Txt_GroupValue.Text))
        CmdInsert.Parameters.AddWithValue("@ACTIVE", Cmb_GroupActive.Text)

        ConSydaraBen.Open()
        CmdInsert.ExecuteNonQuery()
        ConSydaraBen.Close()

        MessageBox.Show("Group Successfully Added", "Save", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Group_clear()
        Show_Group()
        CmdInsert = Nothing
        ' Runs after the local grid reload; only this insert path calls AddNewPerson.GroupMaster,
        ' and Update_Group_Master does not.
        AddNewPerson.GroupMaster()

    End Sub
#End Region

#Region "GROUP_CLEAR"
    ''' <summary>
    ''' Cmb_GroupActive is not reset, so the last chosen status carries into the next entry;
    ''' Button7, the group update button, stays disabled until a row is picked.
    ''' </summary>
    Private Sub Group_clear()

        Txt_GroupCode.Clear()
        Txt_GroupType.Clear()
        Txt_GroupValue.Clear()
        Button7.Enabled = False

    End Sub
#End Region

#Region "BUTTON__ADD_GROUP_CLICK"
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click

        If CHECK_FILL_GROUP() <> 1 Then

        Else
            If MessageBox.Show("Do You Want To Add New Group", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Else
                ' The code box is always overwritten here, so a code shown from an earlier grid
                ' pick is never reused for a new group.
                Get_Group_code()

                Add_New_Group()

            End If

        End If

    End Sub

#End Region

#Region "UPDATE GROUP_MASTER"
    ''' <summary>
    ''' Updates the row whose GROUP_CODE is in Txt_GroupCode, which the grid click handler fills;
    ''' type, value and status are overwritten.
    ''' </summary>
    Private Sub Update_Group_Master()

        SQL = "UPDATE GROUP_MASTER SET GROUP_TYPE=@GROUP_TYPE,GROUP_VALUE=@GROUP_VALUE,ACTIVE=@ACTIVE WHERE GROUP_CODE=@GROUP_CODE"
        Dim CmdUpdate As SqlCommand = New SqlCommand
        CmdUpdate.Connection = ConSydaraBen
        CmdUpdate.CommandText = SQL
        CmdUpdate.CommandType = CommandType.Text
        CmdUpdate.Parameters.AddWithValue("@GROUP_TYPE", Trim(Txt_GroupType.Text))
        CmdUpdate.Parameters.AddWithValue("@GROUP_VALUE", Trim(Txt_GroupValue.Text))
        CmdUpdate.Parameters.AddWithValue("@ACTIVE", Trim(Cmb_GroupActive.Text))
        CmdUpdate.Parameters.AddWithValue("@GROUP_CODE", CInt(Trim(Txt_GroupCode.Text)))

        ConSydaraBen.Open()
        CmdUpdate.ExecuteNonQuery()
        ConSydaraBen.Close()

        MessageBox.Show("Group Successfully Update", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Group_clear()
        Show_Group()
        CmdUpdate = Nothing

    End Sub
#End Region

#Region "BUTTON_UPDATE_CLICK"
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Button7 is enabled only by a grid pick, so the code box holds an existing code whenever
        ' this handler runs.
        If CHECK_FILL_GROUP() <> 1 Then

        Else

            If MessageBox.Show("Do You Want To Update Group", "UPDATE", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Else
                Update_Group_Master()

            End If

        End If

    End Sub
#End Region

#Region "DGV_GROUP_MASTER"
    ''' <summary>
    ''' Copies the current group row into the fields and enables Button7 for updating.
    ''' </summary>
    Private Sub DGV_GROUP_MASTER_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_GROUP_MASTER.CellContentClick

        Txt_GroupCode.Text = DGV_GROUP_MASTER.CurrentRow.Cells("GROUP_CODE").Value
        Txt_GroupType.Text = DGV_GROUP_MASTER.CurrentRow.Cells("GROUP_TYPE").Value
        Txt_GroupValue.Text = DGV_GROUP_MASTER.CurrentRow.Cells("GROUP_VALUE").Value
        Cmb_GroupActive.SelectedItem = DGV_GROUP_MASTER.CurrentRow.Cells("ACTIVE").Value
        Button7.Enabled = True

    End Sub
#End Region

#Region "BUTTON_CLOSE"
    ''' <summary>
    ''' Closes the form, like the other close handlers.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub
    

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub
#End Region

#Region "BUTTON_ADD_FAMILY"
    ''' <summary>
    ''' Same add flow as groups: Get_Family_code must fill TxtFamilyCode before Add_New_Family reads
    ''' it.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click

        If CHECK_FILL_FAMILY() <> 1 Then

        Else
            If MessageBox.Show("Do You Want To Add New Family", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Else
                
                Get_Family_code()

                Add_New_Family()

            End If

        End If

    End Sub
#End Region

#Region "ADD_NEW_FAMILY"
    ''' <summary>
    ''' Inserts FAMILY_CODE from TxtFamilyCode, FAMILY from TxtFamilyGroupType and the combo status
    ''' as shown; the status is untrimmed here, whereas Update_Family_Master trims it.
    ''' </summary>
    Private Sub Add_New_Family()

        SQL = "INSERT INTO FAMILY_GROUP_MASTER(FAMILY_CODE,FAMILY,ACTIVE) VALUES(@FAMILY_CODE,@FAMILY,@ACTIVE)"
        Dim CmdInsertFamily As New SqlCommand
        CmdInsertFamily.CommandText = SQL
        CmdInsertFamily.CommandType = CommandType.Text
        CmdInsertFamily.Connection = ConSydaraBen
        CmdInsertFamily.Parameters.AddWithValue("@FAMILY_CODE", CInt(Trim(TxtFamilyCode.Text)))
        CmdInsertFamily.Parameters.AddWithValue("@FAMILY", Trim(TxtFamilyGroupType.Text))
        CmdInsertFamily.Parameters.AddWithValue("@ACTIVE", CmbFamilyActive.Text)

        ConSydaraBen.Open()
        CmdInsertFamily.ExecuteNonQuery()
        ConSydaraBen.Close()

        MessageBox.Show("Family Successfully Added", "Save", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Clears code and name but keeps CmbFamilyActive, and disables Button11, the family update
        ' button, until a grid row is picked again.
        TxtFamilyCode.Clear()
        TxtFamilyGroupType.Clear()
        Button11.Enabled = False
        Show_Family_Group()

        CmdInsertFamily = Nothing

    End Sub
#End Region

#Region "GET_FAMILY_CODE"
    ''' <summary>
    ''' Max-plus-one again: an empty FAMILY_GROUP_MASTER gives 1, and a highest code of 12 gives 13.
    ''' </summary>
    Private Sub Get_Family_code()

        SQL = "SELECT MAX(FAMILY_CODE) AS MAX_CODE FROM FAMILY_GROUP_MASTER"
        Dim AdpFamily As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSFamily As New DataSet
        AdpFamily.Fill(DSFamily, "FAMILY_GROUP_MASTER")

        If Trim(DSFamily.Tables("FAMILY_GROUP_MASTER").Rows(0)("MAX_CODE").ToString()) = "" Then

            TxtFamilyCode.Text = 1
        Else

            TxtFamilyCode.Text = CInt(Trim(DSFamily.Tables("FAMILY_GROUP_MASTER").Rows(0)("MAX_CODE").ToString())) + 1

        End If

        DSFamily = Nothing
        AdpFamily = Nothing

    End Sub
#End Region

#Region "CHECK_FILL_FAMILY"
    ''' <summary>
    ''' Returns 1 only when the family name and active status are both filled; the first empty one
    ''' gets focus and a message, and 0 is returned.
    ''' </summary>
    Private Function CHECK_FILL_FAMILY() As Integer

        If Trim(TxtFamilyGroupType.Text) = "" Then

            TxtFamilyGroupType.Focus()
            MessageBox.Show("Please Enter Family Group Type ", "Alert", MessageBoxButtons.OK)
            Return 0

        ElseIf CmbFamilyActive.Text = "" Then

            CmbFamilyActive.Focus()
            MessageBox.Show("Please Select Active Status", "Alert", MessageBoxButtons.OK)
            Return 0

        Else
            Return 1
        End If

    End Function
#End Region

#Region "BUTTON_>UPDATE_FAMILY_CLICK"
    ''' <summary>
    ''' Button11 is enabled only by DGV_FAMILY_CellContentClick, so TxtFamilyCode holds a picked
    ''' row's code here.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        If CHECK_FILL_FAMILY() <> 1 Then

        Else

            If MessageBox.Show("Do You Want To Update Family", "UPDATE", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Else
                Update_Family_Master()

            End If

        End If
    End Sub
#End Region

#Region "UPDATE_FAMILY_MASTER"
    Private Sub Update_Family_Master()

        ' The WHERE clause keys on TxtFamilyCode; FAMILY and ACTIVE are overwritten with the field
        ' values.
        SQL = "UPDATE FAMILY_GROUP_MASTER SET FAMILY=@FAMILY,ACTIVE=@ACTIVE WHERE FAMILY_CODE=@FAMILY_CODE"
        Dim CmdUpdateFamily As SqlCommand = New SqlCommand
        CmdUpdateFamily.Connection = ConSydaraBen
        CmdUpdateFamily.CommandText = SQL
        CmdUpdateFamily.CommandType = CommandType.Text
        CmdUpdateFamily.Parameters.AddWithValue("@FAMILY", Trim(TxtFamilyGroupType.Text))
        CmdUpdateFamily.Parameters.AddWithValue("@ACTIVE", Trim(CmbFamilyActive.Text))
        CmdUpdateFamily.Parameters.AddWithValue("@FAMILY_CODE", CInt(Trim(TxtFamilyCode.Text)))

        ConSydaraBen.Open()
        CmdUpdateFamily.ExecuteNonQuery()
        ConSydaraBen.Close()

        MessageBox.Show("Family Successfully Update", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)

        TxtFamilyCode.Clear()
        TxtFamilyGroupType.Clear()
        Button11.Enabled = False
        Show_Family_Group()
        CmdUpdateFamily = Nothing

    End Sub
#End Region

#Region "DGV_FAMILY_MASTER_CELL"
    ''' <summary>
    ''' Copies the current family row into the fields and enables Button11 for updating.
    ''' </summary>
    Private Sub DGV_FAMILY_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_FAMILY.CellContentClick

        TxtFamilyCode.Text = DGV_FAMILY.CurrentRow.Cells("FAMILY_CODE").Value
        TxtFamilyGroupType.Text = DGV_FAMILY.CurrentRow.Cells("FAMILY").Value
        CmbFamilyActive.SelectedItem = DGV_FAMILY.CurrentRow.Cells("ACTIVE").Value
        Button11.Enabled = True

    End Sub
#End Region

    Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

#Region "NEW_DONATION_CENTRE"
    ''' <summary>
    ''' Donation centre codes are typed by the user rather than computed, so the code is required
    ''' here along with the name and status. Checks stop at the first empty field.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.Click
        If Trim(TxtDonationCentreCode.Text) = "" Then
            MessageBox.Show("Please Enter Donation Centre Code", "Enter Code", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtDonationCentreCode.Focus()

        ElseIf Trim(TxtDonationCentre.Text) = "" Then
            MessageBox.Show("Blank Donation Centre Not Allowed , Please Enter Donation Centre", "Enter Centre Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtDonationCentre.Focus()

        ElseIf Cmb_DonationActive.Text = "" Then
            MessageBox.Show("Please Select Active Status", "Select Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Cmb_DonationActive.Focus()
        Else
            If MessageBox.Show("Do You Want to Add New Donation Centre", "Sure ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Else
                AddDonationCentre()
            End If
        End If
    End Sub
#End Region

#Region "ADD_DONATION_CENTRE"
    ''' <summary>
    ''' The code is passed as trimmed text, not converted with CInt as the other tables' codes are,
    ''' so it reaches the database as a string.
    ''' </summary>
    Private Sub AddDonationCentre()

        SQL = "INSERT INTO DONATION_CENTRE_MASTER(CENTRE_CODE,CENTRE,ACTIVE) VALUES(@CENTRE_CODE,@CENTRE,@ACTIVE)"
        Dim CmdInsertFamily As New SqlCommand
        CmdInsertFamily.CommandText = SQL
        CmdInsertFamily.CommandType = CommandType.Text
        CmdInsertFamily.Connection = ConSydaraBen
        CmdInsertFamily.Parameters.AddWithValue("@CENTRE_CODE", Trim(TxtDonationCentreCode.Text))
        CmdInsertFamily.Parameters.AddWithValue("@CENTRE", Trim(TxtDonationCentre.Text))
        CmdInsertFamily.Parameters.AddWithValue("@ACTIVE", Cmb_DonationActive.Text)

        ' Try/Finally closes the connection even if the insert throws; on an exception, the lines
        ' after it do not run.
        ConSydaraBen.Open()
        Try
            CmdInsertFamily.ExecuteNonQuery()
        Finally
            ConSydaraBen.Close()
        End Try

        MessageBox.Show("Donation Centre Successfully Added", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Focus returns to the code box, ready for the next centre; Cmb_DonationActive keeps its
        ' value.
        TxtDonationCentreCode.Clear()
        TxtDonationCentre.Clear()
        TxtDonationCentreCode.Focus()
        Show_DonationCentre()
        CmdInsertFamily = Nothing

    End Sub
#End Region

#Region "BUTTON_UPDATE_DONATION_CENTRE"
    Private Sub Button14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Only the name and status are checked; the code comes from the grid row, because the grid
        ' click locks the code box.
        If Trim(TxtDonationCentre.Text) = "" Then
            MessageBox.Show("Blank Donation Centre Not Allowed , Please Enter Donation Centre", "Enter Centre Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtDonationCentre.Focus()

        ElseIf Cmb_DonationActive.Text = "" Then
            MessageBox.Show("Please Select Active Status", "Select Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Cmb_DonationActive.Focus()
        Else
            If MessageBox.Show("You are Sure for Updation", "Sure ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Else
                UpdateDonationCentre()
            End If
        End If
    End Sub
#End Region

#Region "UPDATE_DONATION_CANTRE"
    ''' <summary>
    ''' Updates by CENTRE_CODE, which stays locked in its box after a grid pick, so the key cannot
    ''' change between the pick and the update.
    ''' </summary>
    Private Sub UpdateDonationCentre()

        SQL = "UPDATE DONATION_CENTRE_MASTER SET CENTRE=@CENTRE,ACTIVE=@ACTIVE WHERE CENTRE_CODE=@CENTRE_CODE"
        Dim CmdUpdate As SqlCommand = New SqlCommand
        CmdUpdate.CommandText = SQL
        CmdUpdate.CommandType = CommandType.Text
        CmdUpdate.Connection = ConSydaraBen
        CmdUpdate.Parameters.AddWithValue("@CENTRE", Trim(TxtDonationCentre.Text))
        CmdUpdate.Parameters.AddWithValue("@ACTIVE", Trim(Cmb_DonationActive.Text))
        CmdUpdate.Parameters.AddWithValue("@CENTRE_CODE", Trim(TxtDonationCentreCode.Text))

        ConSydaraBen.Open()
        CmdUpdate.ExecuteNonQuery()
        ConSydaraBen.Close()

        MessageBox.Show("Donation Centre Successfully Updated", "Updated", MessageBoxButtons.OK, MessageBoxIcon.Information)

        TxtDonationCentreCode.Clear()
        TxtDonationCentre.Clear()
        ' Undoes both settings made by the grid click, disabling the update button and unlocking
        ' the code box so a new centre can be typed.
        Button14.Enabled = False
        TxtDonationCentreCode.Enabled = True

        Show_DonationCentre()

        CmdUpdate = Nothing

    End Sub
#End Region

#Region "DGV_DONATION_CENTRE_CELL_CONTENT_CLICK"
    ''' <summary>
    ''' Copies the current centre row into the fields, enables Button14 and disables the code box so
    ''' the update keys on the row that was picked.
    ''' </summary>
    Private Sub DGV_DonationCentreMaster_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_DonationCentreMaster.CellContentClick
        TxtDonationCentreCode.Text = DGV_DonationCentreMaster.CurrentRow.Cells("CENTRE_CODE").Value
        TxtDonationCentre.Text = DGV_DonationCentreMaster.CurrentRow.Cells("CENTRE").Value
        Cmb_DonationActive.SelectedItem = DGV_DonationCentreMaster.CurrentRow.Cells("ACTIVE").Value
        Button14.Enabled = True
        TxtDonationCentreCode.Enabled = False
    End Sub
#End Region

#Region "ToolStrip_LINK"
    Private Sub TSDonationCentre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSDonationCentre.Click

        ' Setting SelectedTab raises SelectedIndexChanged, which reloads this tab's grid; the
        ' window title is set here because the tab handler does not change it.
        TabControl1.SelectedTab = TabPage_DonationCentre
        Me.Text = "Donation Centre MASTER"
    End Sub

    Private Sub TSGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSGroup.Click

        TabControl1.SelectedTab = TabPage_GroupMaster
        Me.Text = "Donator Group MASTER"
    End Sub

    Private Sub TSFamily_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSFamily.Click

        TabControl1.SelectedTab = TabPage_FamilyGroup
        Me.Text = "Family Group MASTER"
    End Sub

    Private Sub TSDistrict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSDistrict.Click

        TabControl1.SelectedTab = TabPage_DistrictMaster
        Me.Text = "District MASTER"
    End Sub

    ''' <summary>
    ''' Closes the form from the tool strip.
    ''' </summary>
    Private Sub TSClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClose.Click
        Me.Close()
    End Sub
#End Region

#Region "SEARCH_FOR DISTRICT"
    Private Sub Txt_District_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_District.KeyUp

        ' Filters the already loaded district rows in memory on every key release, without a
        ' database query. Apostrophes are doubled so a name containing one does not break the
        ' filter string.
        Dim SearchText As String = Txt_District.Text.Trim.Replace("'", "''")
        ' Typing "pur" gives (DISTRICT LIKE 'pur%' OR DISTRICT LIKE '%pur%' OR DISTRICT LIKE
        ' '%pur'). An empty box gives LIKE '%', which matches every row with a district name. This
        ' line reuses the shared SQL variable as a row filter, overwriting the query it held.
        SQL = "(DISTRICT LIKE '" & SearchText + "%' OR DISTRICT LIKE '%" & SearchText + "%' OR DISTRICT LIKE '%" & SearchText + "')"

        ' Matching rows are sorted by DISTRICT, and only current rows are included, not deleted
        ' ones.
        Dim DVDistrict As New DataView(DSDistrict.Tables(0), SQL, "DISTRICT", DataViewRowState.CurrentRows)

        LbDistrict.DataSource = DVDistrict
        LbDistrict.DisplayMember = "DISTRICT"
        ' The suggestion list is shown only when at least one district matches.
        If LbDistrict.Items.Count <> 0 Then

            LbDistrict.Visible = True
        Else

            LbDistrict.Visible = False
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Hides the suggestion list whenever the name box loses focus.
    ''' </summary>
    Private Sub Txt_District_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_District.Leave
        LbDistrict.Visible = False
    End Sub


End Class
