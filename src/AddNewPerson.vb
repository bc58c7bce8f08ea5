' Lets staff enrol a new member through a form that loads active name prefixes and membership
' groups into its two combo boxes, then validates the entry and saves it. Saving checks the
' required fields and the cell number first, then looks for existing members with the same cell
' number or email, asks for confirmation, and inserts one MEMBER_DETAIL row. All queries share the
' module-level SQL string and the ConSydaraBen connection, so each query overwrites SQL just
' before it is used.
Imports System.Data.SqlClient
Public Class AddNewPerson

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ClearData()

    End Sub

    ''' <summary>
    ''' Resets only the typed fields, leaving both combo selections in place so consecutive
    ''' enrolments keep the same title and category, and hides any earlier duplicate listing.
    ''' </summary>
    Sub ClearData()

        Me.TxtEmailID.Clear()
        Me.TxtMemberName.Clear()
        Me.MTxtCellNo.Clear()
        Me.TxtMemberSurname.Clear()
        Me.TxtMembershipNo.Clear()
        Me.TxtMemberSurname.Focus()
        Me.DGVDuplicateEntry.Visible = False
    End Sub

    Private Sub BtnEnroll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnroll.Click

        ' Checks run in order and the first failure focuses its control and stops, so nothing is
        ' queried or saved until all pass.
        If Me.CmbMemberTitle.Text.Trim = "" Then
            MessageBox.Show("Blank Member Title not allowed !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.CmbMemberTitle.Focus()
            Exit Sub
        End If
        If Me.TxtMemberName.Text.Trim = "" Then
            MessageBox.Show("Plz Enter Member Name !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TxtMemberName.Focus()
            Exit Sub
        End If
        If Me.CmbMembershipCategory.Text.Trim = "" Then
            MessageBox.Show("Plz Select Membership Category !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.CmbMembershipCategory.Focus()
            Exit Sub
        End If
        ' Cell number is optional; when present, "0987654321" fails the leading-zero test and
        ' "98765" fails the length test (5 < 10).
        If Me.MTxtCellNo.Text.Trim <> "" Then

            If Me.MTxtCellNo.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first digit of Cell no 0 is not allowed !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.MTxtCellNo.Focus()
                Exit Sub
            End If

            If Me.MTxtCellNo.Text.Trim.Length < 10 Then
                MessageBox.Show("Cell No must be in 10 digit !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.MTxtCellNo.Focus()
                Exit Sub
            End If

        End If
        ' The duplicate search runs only if a cell number or email was given; with both it matches
        ' either one, with just one it matches only that field.
        If Me.MTxtCellNo.Text.Trim <> "" Or Me.TxtEmailID.Text.Trim <> "" Then
            SQL = "SELECT M.MEMBER_NAME_TITLE+' '+M.MEMBER_NAME+' '+M.MEMBER_SURNAME AS NAME,M.MEMBERSHIP_NO,G.GROUP_TYPE AS MEMBERSHIP,M.CELL_NO,M.EMAIL_ID FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE G.GROUP_CODE = M.MEMBERSHIP_CATEGORY_CODE"
            If Me.MTxtCellNo.Text.Trim <> "" And Me.TxtEmailID.Text.Trim <> "" Then
                SQL &= " AND (M.CELL_NO=@CELL_NO OR M.EMAIL_ID=@EMAIL_ID)"
            Else
                If Me.MTxtCellNo.Text.Trim <> "" Then
                    SQL &= " AND M.CELL_NO=@CELL_NO"
                End If
                If Me.TxtEmailID.Text.Trim <> "" Then
                    SQL &= " AND M.EMAIL_ID=@EMAIL_ID"
                End If

            End If
            ' Fill opens and closes the connection itself, which is why no explicit Open is needed
            ' here.
            Dim DAD As New SqlDataAdapter(SQL, ConSydaraBen)
            DAD.SelectCommand.Parameters.AddWithValue("@CELL_NO", Me.MTxtCellNo.Text.Trim)
            DAD.SelectCommand.Parameters.AddWithValue("@EMAIL_ID", Me.TxtEmailID.Text.Trim)
            Dim DSD As New DataSet
            DAD.Fill(DSD, "Duplication")
            ' Any matching row lists the existing members in the grid and cancels enrolment, so a
            ' member whose cell number or email is already on file cannot be added again.
            If DSD.Tables(0).Rows.Count <> 0 Then
                Me.DGVDuplicateEntry.DataSource = DSD.Tables(0)
                Me.DGVDuplicateEntry.Visible = True
                MessageBox.Show("This Cell No. or Email ID already exits !" & vbCrLf & _
                                "  You can not enter duplicate detail !", "Duplicate fault", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If
            DAD = Nothing
            DSD = Nothing
        End If
        ' Answering No returns with all entered data kept.
        If MessageBox.Show("You r sure to Enroll " & Me.CmbMemberTitle.Text.Trim & " " & Me.TxtMemberName.Text.Trim & " " & _
         Me.TxtMemberSurname.Text.Trim, "Sure ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        SQL = "INSERT INTO MEMBER_DETAIL(MEMBER_NAME_TITLE,MEMBER_NAME,MEMBER_SURNAME,MEMBERSHIP_NO,MEMBERSHIP_CATEGORY_CODE,CELL_NO,EMAIL_ID,USER_CODE)" & _
        " VALUES(@TITLE,@NAME,@SURNAME,@MEMBERSHIP_NO,@CATEGORY_CODE,@CELL_NO,@EMAIL_ID,@USER_CODE)"

        Dim cmd As New SqlClient.SqlCommand(SQL, ConSydaraBen)
        cmd.Parameters.AddWithValue("@TITLE", Me.CmbMemberTitle.Text.Trim)
        cmd.Parameters.AddWithValue("@NAME", Me.TxtMemberName.Text.Trim)
        cmd.Parameters.AddWithValue("@SURNAME", Me.TxtMemberSurname.Text.Trim)
        cmd.Parameters.AddWithValue("@MEMBERSHIP_NO", Me.TxtMembershipNo.Text.Trim)
        ' The category is stored as its GROUP_CODE, taken from the combo's ValueMember set in
        ' GroupMaster, not as the displayed group type.
        cmd.Parameters.AddWithValue("@CATEGORY_CODE", Me.CmbMembershipCategory.SelectedValue.ToString.Trim)
        cmd.Parameters.AddWithValue("@CELL_NO", Me.MTxtCellNo.Text.Trim)
        cmd.Parameters.AddWithValue("@EMAIL_ID", Me.TxtEmailID.Text.Trim)
        ' Concatenating with an empty string turns the user code into text.
        cmd.Parameters.AddWithValue("@USER_CODE", "" & USERCODE)

        ' ExecuteNonQuery needs an open connection, and Close sits after the Try so it runs
        ' whether or not the insert fails.
        ConSydaraBen.Open()
        Try
            cmd.ExecuteNonQuery()

            MessageBox.Show(Me.CmbMemberTitle.Text.Trim & " " & Me.TxtMemberName.Text.Trim & " " & Me.TxtMemberSurname.Text.Trim & " Successfully Enrolled !", _
   "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Fields are cleared only on success, so after an error the user can correct and retry
            ' without retyping.
            ClearData()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ConSydaraBen.Close()


    End Sub

    ''' <summary>
    ''' Fills the title combo with active prefixes, trimmed so they compare cleanly, using the
    ''' prefix as both display text and value.
    ''' </summary>
    Private Sub AddNewPerson_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '----------------- NAME PREFIX
        SQL = "SELECT RTRIM(PREFIX) AS PREFIX FROM NAME_PREFIX_MASTER WHERE ACTIVE='Y'"
        Dim DAD As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSD As New DataSet
        DAD.Fill(DSD, "RECORDS")
        Me.CmbMemberTitle.DataSource = DSD.Tables(0)
        Me.CmbMemberTitle.DisplayMember = "PREFIX"
        Me.CmbMemberTitle.ValueMember = "PREFIX"
        DSD = Nothing
        DAD = Nothing
        'GROUP_MASTER
        GroupMaster()


        ' Defaults are set after both combos are bound so they can match the loaded items.
        Me.CmbMemberTitle.Text = "DR."
        Me.CmbMembershipCategory.Text = "MPSOS"
    End Sub
    ''' <summary>
    ''' Binds active groups sorted by type name, showing GROUP_TYPE while SelectedValue returns
    ''' GROUP_CODE; in this form it is called only from Load.
    ''' </summary>
    Sub GroupMaster()
        SQL = "SELECT GROUP_CODE,GROUP_TYPE FROM GROUP_MASTER WHERE ACTIVE='Y' ORDER BY GROUP_TYPE"
        Dim DAD As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DSD As New DataSet
        DAD.Fill(DSD, "RECORDS")
        Me.CmbMembershipCategory.DataSource = DSD.Tables(0)
        Me.CmbMembershipCategory.DisplayMember = "GROUP_TYPE"
        Me.CmbMembershipCategory.ValueMember = "GROUP_CODE"
        DSD = Nothing
        DAD = Nothing
    End Sub

    ''' <summary>
    ''' Opens the master form as an MDI child on its group tab; groups added there appear in this
    ''' form's category list only after GroupMaster runs again.
    ''' </summary>
    Private Sub LnkLblAddCategory_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkLblAddCategory.LinkClicked

        My.Forms.MoreMaster.MdiParent = My.Forms.MDIEmailSmsSystem
        My.Forms.MoreMaster.Show()
        My.Forms.MoreMaster.TabControl1.SelectedTab = My.Forms.MoreMaster.TabPage_GroupMaster
        My.Forms.MoreMaster.Text = "Donator Group MASTER"

    End Sub

End Class
